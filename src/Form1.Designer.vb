Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PicOnScreen1 = New System.Windows.Forms.PictureBox()
        Me.picOnScreen2 = New System.Windows.Forms.PictureBox()
        Me.picTitle01 = New System.Windows.Forms.PictureBox()
        Me.picTitle02 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack1_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack3_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack2_0_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_2 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_3 = New System.Windows.Forms.PictureBox()
        Me.picMyshot1yg = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygy = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygb = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygg = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygg_l = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygr = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygr_s = New System.Windows.Forms.PictureBox()
        Me.picZbak5b = New System.Windows.Forms.PictureBox()
        Me.picZbak5bb = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_2 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_3 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_4 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_5 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_6 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_1 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_1 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_2 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_3 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_4 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_5 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_6 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_7 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_8 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_9 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_10 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_11 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_12 = New System.Windows.Forms.PictureBox()
        Me.picTeki1_0_13 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_2 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_4 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_3 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_5 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_6 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_7 = New System.Windows.Forms.PictureBox()
        Me.picJikiSelect01_01 = New System.Windows.Forms.PictureBox()
        Me.picJikiSelect01_02 = New System.Windows.Forms.PictureBox()
        Me.picJikiSelect01_03 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0_Obj0_2_1 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0_Obj0_2_2 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0_Obj0_2_2_Hou0_1 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0_Obj0_3_1 = New System.Windows.Forms.PictureBox()
        Me.picBack0_1_0_Obj0_3_2 = New System.Windows.Forms.PictureBox()
        Me.picEne1_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne1_1_2 = New System.Windows.Forms.PictureBox()
        Me.picEne1_1_3 = New System.Windows.Forms.PictureBox()
        Me.picEne1_1_4 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_00 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_1_0 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_01 = New System.Windows.Forms.PictureBox()
        Me.picEne2_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne2_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne2_1_2 = New System.Windows.Forms.PictureBox()
        Me.picEne2_1_3 = New System.Windows.Forms.PictureBox()
        Me.picEne2_1_4 = New System.Windows.Forms.PictureBox()
        Me.picEne2_1_5 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_2 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_3 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_4 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_5 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_6 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_02 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_2 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_3 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_4 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_5 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_6 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_7 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_8 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_9 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_10 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_11 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_12 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_2 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_4 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_3 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_5 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_6 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_8 = New System.Windows.Forms.PictureBox()
        Me.picEne5_1_7 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_2 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_3 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_4 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_5 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_6 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_2 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_3 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_4 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_5 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_6 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_0 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_2 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_3 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_4 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_5 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_6 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_7 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_8 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_9 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1Shot1_10 = New System.Windows.Forms.PictureBox()
        Me.picLaser0_0_0 = New System.Windows.Forms.PictureBox()
        Me.picLaser0_0_1 = New System.Windows.Forms.PictureBox()
        Me.picLaser0_0_2 = New System.Windows.Forms.PictureBox()
        Me.picLaser0_0_3 = New System.Windows.Forms.PictureBox()
        Me.picLaser1_0_0 = New System.Windows.Forms.PictureBox()
        Me.picLaser1_0_1 = New System.Windows.Forms.PictureBox()
        Me.picLaser1_0_2 = New System.Windows.Forms.PictureBox()
        Me.picItem1_0 = New System.Windows.Forms.PictureBox()
        Me.picItem1_1 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_01 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_02 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_03 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_04 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_05 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_06 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_07 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_08 = New System.Windows.Forms.PictureBox()
        Me.picZ_Val_09 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_1_Kou1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_2_Kou1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picJiki1_3_Kou1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picWarning1_1 = New System.Windows.Forms.PictureBox()
        Me.picStart1_1 = New System.Windows.Forms.PictureBox()
        Me.picClear1_1 = New System.Windows.Forms.PictureBox()
        Me.picNext1_1 = New System.Windows.Forms.PictureBox()
        Me.picJ_L_1_1 = New System.Windows.Forms.PictureBox()
        Me.picJ_L_1_2 = New System.Windows.Forms.PictureBox()
        Me.picJ_L_1_3 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_1 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_2 = New System.Windows.Forms.PictureBox()
        Me.picLockMk1_3 = New System.Windows.Forms.PictureBox()
        Me.picLockPn1_1 = New System.Windows.Forms.PictureBox()
        Me.picLockPn2_1 = New System.Windows.Forms.PictureBox()
        Me.picLockPn3_1 = New System.Windows.Forms.PictureBox()
        Me.picStaff1_1 = New System.Windows.Forms.PictureBox()
        Me.picBack0_0_0_Txt0_0_0 = New System.Windows.Forms.PictureBox()
        Me.picLayerImage1_1 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_1 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_2 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_3 = New System.Windows.Forms.PictureBox()
        Me.picCd_Im_0_4 = New System.Windows.Forms.PictureBox()
        Me.picEnd1_1 = New System.Windows.Forms.PictureBox()
        Me.picScore1_1 = New System.Windows.Forms.PictureBox()
        Me.picRanking1_1 = New System.Windows.Forms.PictureBox()
        Me.picKiroku1_1 = New System.Windows.Forms.PictureBox()
        Me.picKirokuHyou1_1 = New System.Windows.Forms.PictureBox()
        Me.picComplete1_1 = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygp = New System.Windows.Forms.PictureBox()
        Me.picMyshot1ygmb = New System.Windows.Forms.PictureBox()
        Me.picLaser2_0_0 = New System.Windows.Forms.PictureBox()
        Me.picLaser3_0_0 = New System.Windows.Forms.PictureBox()
        Me.picLaser4_0_0 = New System.Windows.Forms.PictureBox()
        Me.picLaser2_0_1 = New System.Windows.Forms.PictureBox()
        Me.picLaser2_0_2 = New System.Windows.Forms.PictureBox()
        Me.picLaser3_0_1 = New System.Windows.Forms.PictureBox()
        Me.picLaser3_0_2 = New System.Windows.Forms.PictureBox()
        Me.picLaser4_0_1 = New System.Windows.Forms.PictureBox()
        Me.picLaser4_0_2 = New System.Windows.Forms.PictureBox()
        Me.picEne1_1_1_Bkf1_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne2_1_0_Bkf2_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne3_1_0_Bkf3_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne4_1_5_Bkf4_1_5 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stage7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StageAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer15ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer25ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer35ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer45ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu500ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu1000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSuu50000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiSelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiType1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiType2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JikiType3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlayOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlay1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlay2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoPlay3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePlayMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePlayStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BgmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShotNo12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockMarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockLaserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeedUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MutekiModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BladeCircleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MousePlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VeryEasyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EasyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VeryHardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitleOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitleOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.picEne5_1_1_Bkf5_1_1 = New System.Windows.Forms.PictureBox()
        Me.picEne6_1_0_Bkf6_1_0 = New System.Windows.Forms.PictureBox()
        Me.picEne7_1_2_Bkf7_1_2 = New System.Windows.Forms.PictureBox()
        Me.picStageNo1_1 = New System.Windows.Forms.PictureBox()
        Me.picStartText1_0 = New System.Windows.Forms.PictureBox()
        Me.picStartText1_1 = New System.Windows.Forms.PictureBox()
        Me.picTitle00 = New System.Windows.Forms.PictureBox()
        Me.picJbk1_1_0_Bkf1_0_0 = New System.Windows.Forms.PictureBox()
        CType(Me.PicOnScreen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOnScreen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack3_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack2_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygg_l, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygr_s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZbak5b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZbak5bb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeki1_0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJikiSelect01_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJikiSelect01_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJikiSelect01_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0_Obj0_2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0_Obj0_2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0_Obj0_2_2_Hou0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0_Obj0_3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_1_0_Obj0_3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne2_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne2_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne2_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne2_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne2_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne2_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne5_1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1Shot1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser0_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser0_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser0_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser1_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser1_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser1_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ_Val_09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_1_Kou1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_2_Kou1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJiki1_3_Kou1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStart1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClear1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNext1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJ_L_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJ_L_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJ_L_1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockMk1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockPn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockPn2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLockPn3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStaff1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0_0_0_Txt0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCd_Im_0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEnd1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScore1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRanking1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKiroku1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picKirokuHyou1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picComplete1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyshot1ygmb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser2_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser3_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser4_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser2_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser2_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser3_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser3_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser4_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLaser4_0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne1_1_1_Bkf1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne2_1_0_Bkf2_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne3_1_0_Bkf3_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne4_1_5_Bkf4_1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.picEne5_1_1_Bkf5_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne6_1_0_Bkf6_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEne7_1_2_Bkf7_1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStageNo1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartText1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartText1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJbk1_1_0_Bkf1_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'PicOnScreen1
        '
        Me.PicOnScreen1.Location = New System.Drawing.Point(0, 28)
        Me.PicOnScreen1.Name = "PicOnScreen1"
        Me.PicOnScreen1.Size = New System.Drawing.Size(18, 17)
        Me.PicOnScreen1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicOnScreen1.TabIndex = 0
        Me.PicOnScreen1.TabStop = False
        '
        'picOnScreen2
        '
        Me.picOnScreen2.Location = New System.Drawing.Point(24, 28)
        Me.picOnScreen2.Name = "picOnScreen2"
        Me.picOnScreen2.Size = New System.Drawing.Size(19, 17)
        Me.picOnScreen2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOnScreen2.TabIndex = 1
        Me.picOnScreen2.TabStop = False
        Me.picOnScreen2.Visible = False
        '
        'picTitle01
        '
        Me.picTitle01.Location = New System.Drawing.Point(49, 28)
        Me.picTitle01.Name = "picTitle01"
        Me.picTitle01.Size = New System.Drawing.Size(19, 17)
        Me.picTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle01.TabIndex = 2
        Me.picTitle01.TabStop = False
        Me.picTitle01.Visible = False
        '
        'picTitle02
        '
        Me.picTitle02.Location = New System.Drawing.Point(74, 28)
        Me.picTitle02.Name = "picTitle02"
        Me.picTitle02.Size = New System.Drawing.Size(17, 17)
        Me.picTitle02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle02.TabIndex = 3
        Me.picTitle02.TabStop = False
        Me.picTitle02.Visible = False
        '
        'picBack0_0_0
        '
        Me.picBack0_0_0.Location = New System.Drawing.Point(97, 28)
        Me.picBack0_0_0.Name = "picBack0_0_0"
        Me.picBack0_0_0.Size = New System.Drawing.Size(17, 17)
        Me.picBack0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_0.TabIndex = 4
        Me.picBack0_0_0.TabStop = False
        Me.picBack0_0_0.Visible = False
        '
        'picBack1_0_0
        '
        Me.picBack1_0_0.Location = New System.Drawing.Point(120, 28)
        Me.picBack1_0_0.Name = "picBack1_0_0"
        Me.picBack1_0_0.Size = New System.Drawing.Size(18, 17)
        Me.picBack1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack1_0_0.TabIndex = 5
        Me.picBack1_0_0.TabStop = False
        Me.picBack1_0_0.Visible = False
        '
        'picBack3_0_0
        '
        Me.picBack3_0_0.Location = New System.Drawing.Point(144, 28)
        Me.picBack3_0_0.Name = "picBack3_0_0"
        Me.picBack3_0_0.Size = New System.Drawing.Size(18, 17)
        Me.picBack3_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack3_0_0.TabIndex = 6
        Me.picBack3_0_0.TabStop = False
        Me.picBack3_0_0.Visible = False
        '
        'picBack2_0_0
        '
        Me.picBack2_0_0.Location = New System.Drawing.Point(168, 28)
        Me.picBack2_0_0.Name = "picBack2_0_0"
        Me.picBack2_0_0.Size = New System.Drawing.Size(17, 17)
        Me.picBack2_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack2_0_0.TabIndex = 7
        Me.picBack2_0_0.TabStop = False
        Me.picBack2_0_0.Visible = False
        '
        'picBack0_0_1
        '
        Me.picBack0_0_1.Location = New System.Drawing.Point(191, 28)
        Me.picBack0_0_1.Name = "picBack0_0_1"
        Me.picBack0_0_1.Size = New System.Drawing.Size(17, 17)
        Me.picBack0_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_1.TabIndex = 8
        Me.picBack0_0_1.TabStop = False
        Me.picBack0_0_1.Visible = False
        '
        'picJiki1_1
        '
        Me.picJiki1_1.Location = New System.Drawing.Point(214, 28)
        Me.picJiki1_1.Name = "picJiki1_1"
        Me.picJiki1_1.Size = New System.Drawing.Size(17, 17)
        Me.picJiki1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1.TabIndex = 9
        Me.picJiki1_1.TabStop = False
        Me.picJiki1_1.Visible = False
        '
        'picJiki1_2
        '
        Me.picJiki1_2.Location = New System.Drawing.Point(237, 28)
        Me.picJiki1_2.Name = "picJiki1_2"
        Me.picJiki1_2.Size = New System.Drawing.Size(17, 17)
        Me.picJiki1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2.TabIndex = 10
        Me.picJiki1_2.TabStop = False
        Me.picJiki1_2.Visible = False
        '
        'picJiki1_3
        '
        Me.picJiki1_3.Location = New System.Drawing.Point(260, 28)
        Me.picJiki1_3.Name = "picJiki1_3"
        Me.picJiki1_3.Size = New System.Drawing.Size(17, 17)
        Me.picJiki1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_3.TabIndex = 11
        Me.picJiki1_3.TabStop = False
        Me.picJiki1_3.Visible = False
        '
        'picMyshot1yg
        '
        Me.picMyshot1yg.Location = New System.Drawing.Point(283, 28)
        Me.picMyshot1yg.Name = "picMyshot1yg"
        Me.picMyshot1yg.Size = New System.Drawing.Size(17, 17)
        Me.picMyshot1yg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1yg.TabIndex = 12
        Me.picMyshot1yg.TabStop = False
        Me.picMyshot1yg.Visible = False
        '
        'picMyshot1ygy
        '
        Me.picMyshot1ygy.Location = New System.Drawing.Point(306, 28)
        Me.picMyshot1ygy.Name = "picMyshot1ygy"
        Me.picMyshot1ygy.Size = New System.Drawing.Size(17, 17)
        Me.picMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygy.TabIndex = 13
        Me.picMyshot1ygy.TabStop = False
        Me.picMyshot1ygy.Visible = False
        '
        'picMyshot1ygb
        '
        Me.picMyshot1ygb.Location = New System.Drawing.Point(329, 28)
        Me.picMyshot1ygb.Name = "picMyshot1ygb"
        Me.picMyshot1ygb.Size = New System.Drawing.Size(17, 17)
        Me.picMyshot1ygb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygb.TabIndex = 14
        Me.picMyshot1ygb.TabStop = False
        Me.picMyshot1ygb.Visible = False
        '
        'picMyshot1ygg
        '
        Me.picMyshot1ygg.Location = New System.Drawing.Point(352, 28)
        Me.picMyshot1ygg.Name = "picMyshot1ygg"
        Me.picMyshot1ygg.Size = New System.Drawing.Size(18, 17)
        Me.picMyshot1ygg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygg.TabIndex = 15
        Me.picMyshot1ygg.TabStop = False
        Me.picMyshot1ygg.Visible = False
        '
        'picMyshot1ygg_l
        '
        Me.picMyshot1ygg_l.Location = New System.Drawing.Point(376, 28)
        Me.picMyshot1ygg_l.Name = "picMyshot1ygg_l"
        Me.picMyshot1ygg_l.Size = New System.Drawing.Size(17, 17)
        Me.picMyshot1ygg_l.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygg_l.TabIndex = 16
        Me.picMyshot1ygg_l.TabStop = False
        Me.picMyshot1ygg_l.Visible = False
        '
        'picMyshot1ygr
        '
        Me.picMyshot1ygr.Location = New System.Drawing.Point(399, 28)
        Me.picMyshot1ygr.Name = "picMyshot1ygr"
        Me.picMyshot1ygr.Size = New System.Drawing.Size(16, 17)
        Me.picMyshot1ygr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr.TabIndex = 17
        Me.picMyshot1ygr.TabStop = False
        Me.picMyshot1ygr.Visible = False
        '
        'picMyshot1ygr_s
        '
        Me.picMyshot1ygr_s.Location = New System.Drawing.Point(421, 28)
        Me.picMyshot1ygr_s.Name = "picMyshot1ygr_s"
        Me.picMyshot1ygr_s.Size = New System.Drawing.Size(18, 17)
        Me.picMyshot1ygr_s.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygr_s.TabIndex = 18
        Me.picMyshot1ygr_s.TabStop = False
        Me.picMyshot1ygr_s.Visible = False
        '
        'picZbak5b
        '
        Me.picZbak5b.Location = New System.Drawing.Point(445, 28)
        Me.picZbak5b.Name = "picZbak5b"
        Me.picZbak5b.Size = New System.Drawing.Size(17, 17)
        Me.picZbak5b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZbak5b.TabIndex = 19
        Me.picZbak5b.TabStop = False
        Me.picZbak5b.Visible = False
        '
        'picZbak5bb
        '
        Me.picZbak5bb.Location = New System.Drawing.Point(468, 28)
        Me.picZbak5bb.Name = "picZbak5bb"
        Me.picZbak5bb.Size = New System.Drawing.Size(16, 17)
        Me.picZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZbak5bb.TabIndex = 20
        Me.picZbak5bb.TabStop = False
        Me.picZbak5bb.Visible = False
        '
        'picJiki1_1Shot1_2
        '
        Me.picJiki1_1Shot1_2.Location = New System.Drawing.Point(490, 28)
        Me.picJiki1_1Shot1_2.Name = "picJiki1_1Shot1_2"
        Me.picJiki1_1Shot1_2.Size = New System.Drawing.Size(17, 17)
        Me.picJiki1_1Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_2.TabIndex = 21
        Me.picJiki1_1Shot1_2.TabStop = False
        Me.picJiki1_1Shot1_2.Visible = False
        '
        'picJiki1_1Shot1_3
        '
        Me.picJiki1_1Shot1_3.Location = New System.Drawing.Point(513, 28)
        Me.picJiki1_1Shot1_3.Name = "picJiki1_1Shot1_3"
        Me.picJiki1_1Shot1_3.Size = New System.Drawing.Size(16, 17)
        Me.picJiki1_1Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_3.TabIndex = 22
        Me.picJiki1_1Shot1_3.TabStop = False
        Me.picJiki1_1Shot1_3.Visible = False
        '
        'picJiki1_1Shot1_4
        '
        Me.picJiki1_1Shot1_4.Location = New System.Drawing.Point(0, 51)
        Me.picJiki1_1Shot1_4.Name = "picJiki1_1Shot1_4"
        Me.picJiki1_1Shot1_4.Size = New System.Drawing.Size(18, 15)
        Me.picJiki1_1Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_4.TabIndex = 23
        Me.picJiki1_1Shot1_4.TabStop = False
        Me.picJiki1_1Shot1_4.Visible = False
        '
        'picJiki1_1Shot1_5
        '
        Me.picJiki1_1Shot1_5.Location = New System.Drawing.Point(24, 51)
        Me.picJiki1_1Shot1_5.Name = "picJiki1_1Shot1_5"
        Me.picJiki1_1Shot1_5.Size = New System.Drawing.Size(19, 15)
        Me.picJiki1_1Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_5.TabIndex = 24
        Me.picJiki1_1Shot1_5.TabStop = False
        Me.picJiki1_1Shot1_5.Visible = False
        '
        'picJiki1_1Shot1_6
        '
        Me.picJiki1_1Shot1_6.Location = New System.Drawing.Point(49, 51)
        Me.picJiki1_1Shot1_6.Name = "picJiki1_1Shot1_6"
        Me.picJiki1_1Shot1_6.Size = New System.Drawing.Size(19, 15)
        Me.picJiki1_1Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_6.TabIndex = 25
        Me.picJiki1_1Shot1_6.TabStop = False
        Me.picJiki1_1Shot1_6.Visible = False
        '
        'picJiki1_1Shot1_1
        '
        Me.picJiki1_1Shot1_1.Location = New System.Drawing.Point(74, 51)
        Me.picJiki1_1Shot1_1.Name = "picJiki1_1Shot1_1"
        Me.picJiki1_1Shot1_1.Size = New System.Drawing.Size(17, 15)
        Me.picJiki1_1Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_1.TabIndex = 26
        Me.picJiki1_1Shot1_1.TabStop = False
        Me.picJiki1_1Shot1_1.Visible = False
        '
        'picTeki1_0_1
        '
        Me.picTeki1_0_1.Location = New System.Drawing.Point(97, 51)
        Me.picTeki1_0_1.Name = "picTeki1_0_1"
        Me.picTeki1_0_1.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_1.TabIndex = 27
        Me.picTeki1_0_1.TabStop = False
        Me.picTeki1_0_1.Visible = False
        '
        'picTeki1_0_2
        '
        Me.picTeki1_0_2.Location = New System.Drawing.Point(120, 51)
        Me.picTeki1_0_2.Name = "picTeki1_0_2"
        Me.picTeki1_0_2.Size = New System.Drawing.Size(18, 15)
        Me.picTeki1_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_2.TabIndex = 28
        Me.picTeki1_0_2.TabStop = False
        Me.picTeki1_0_2.Visible = False
        '
        'picTeki1_0_3
        '
        Me.picTeki1_0_3.Location = New System.Drawing.Point(144, 51)
        Me.picTeki1_0_3.Name = "picTeki1_0_3"
        Me.picTeki1_0_3.Size = New System.Drawing.Size(18, 15)
        Me.picTeki1_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_3.TabIndex = 29
        Me.picTeki1_0_3.TabStop = False
        Me.picTeki1_0_3.Visible = False
        '
        'picTeki1_0_4
        '
        Me.picTeki1_0_4.Location = New System.Drawing.Point(168, 51)
        Me.picTeki1_0_4.Name = "picTeki1_0_4"
        Me.picTeki1_0_4.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_4.TabIndex = 30
        Me.picTeki1_0_4.TabStop = False
        Me.picTeki1_0_4.Visible = False
        '
        'picTeki1_0_5
        '
        Me.picTeki1_0_5.Location = New System.Drawing.Point(191, 51)
        Me.picTeki1_0_5.Name = "picTeki1_0_5"
        Me.picTeki1_0_5.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_5.TabIndex = 31
        Me.picTeki1_0_5.TabStop = False
        Me.picTeki1_0_5.Visible = False
        '
        'picTeki1_0_6
        '
        Me.picTeki1_0_6.Location = New System.Drawing.Point(214, 51)
        Me.picTeki1_0_6.Name = "picTeki1_0_6"
        Me.picTeki1_0_6.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_6.TabIndex = 32
        Me.picTeki1_0_6.TabStop = False
        Me.picTeki1_0_6.Visible = False
        '
        'picTeki1_0_7
        '
        Me.picTeki1_0_7.Location = New System.Drawing.Point(237, 51)
        Me.picTeki1_0_7.Name = "picTeki1_0_7"
        Me.picTeki1_0_7.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_7.TabIndex = 33
        Me.picTeki1_0_7.TabStop = False
        Me.picTeki1_0_7.Visible = False
        '
        'picTeki1_0_8
        '
        Me.picTeki1_0_8.Location = New System.Drawing.Point(260, 51)
        Me.picTeki1_0_8.Name = "picTeki1_0_8"
        Me.picTeki1_0_8.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_8.TabIndex = 34
        Me.picTeki1_0_8.TabStop = False
        Me.picTeki1_0_8.Visible = False
        '
        'picTeki1_0_9
        '
        Me.picTeki1_0_9.Location = New System.Drawing.Point(283, 51)
        Me.picTeki1_0_9.Name = "picTeki1_0_9"
        Me.picTeki1_0_9.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_9.TabIndex = 35
        Me.picTeki1_0_9.TabStop = False
        Me.picTeki1_0_9.Visible = False
        '
        'picTeki1_0_10
        '
        Me.picTeki1_0_10.Location = New System.Drawing.Point(306, 51)
        Me.picTeki1_0_10.Name = "picTeki1_0_10"
        Me.picTeki1_0_10.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_10.TabIndex = 36
        Me.picTeki1_0_10.TabStop = False
        Me.picTeki1_0_10.Visible = False
        '
        'picTeki1_0_11
        '
        Me.picTeki1_0_11.Location = New System.Drawing.Point(329, 51)
        Me.picTeki1_0_11.Name = "picTeki1_0_11"
        Me.picTeki1_0_11.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_11.TabIndex = 37
        Me.picTeki1_0_11.TabStop = False
        Me.picTeki1_0_11.Visible = False
        '
        'picTeki1_0_12
        '
        Me.picTeki1_0_12.Location = New System.Drawing.Point(352, 51)
        Me.picTeki1_0_12.Name = "picTeki1_0_12"
        Me.picTeki1_0_12.Size = New System.Drawing.Size(18, 15)
        Me.picTeki1_0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_12.TabIndex = 38
        Me.picTeki1_0_12.TabStop = False
        Me.picTeki1_0_12.Visible = False
        '
        'picTeki1_0_13
        '
        Me.picTeki1_0_13.Location = New System.Drawing.Point(376, 51)
        Me.picTeki1_0_13.Name = "picTeki1_0_13"
        Me.picTeki1_0_13.Size = New System.Drawing.Size(17, 15)
        Me.picTeki1_0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTeki1_0_13.TabIndex = ch_Lock_Layer_Ob_0_0_5_MAX
        Me.picTeki1_0_13.TabStop = False
        Me.picTeki1_0_13.Visible = False
        '
        'picBack0_0_2
        '
        Me.picBack0_0_2.Location = New System.Drawing.Point(399, 51)
        Me.picBack0_0_2.Name = "picBack0_0_2"
        Me.picBack0_0_2.Size = New System.Drawing.Size(16, 15)
        Me.picBack0_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_2.TabIndex = 40
        Me.picBack0_0_2.TabStop = False
        Me.picBack0_0_2.Visible = False
        '
        'picBack0_0_4
        '
        Me.picBack0_0_4.Location = New System.Drawing.Point(421, 51)
        Me.picBack0_0_4.Name = "picBack0_0_4"
        Me.picBack0_0_4.Size = New System.Drawing.Size(18, 15)
        Me.picBack0_0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_4.TabIndex = 41
        Me.picBack0_0_4.TabStop = False
        Me.picBack0_0_4.Visible = False
        '
        'picBack0_0_3
        '
        Me.picBack0_0_3.Location = New System.Drawing.Point(445, 51)
        Me.picBack0_0_3.Name = "picBack0_0_3"
        Me.picBack0_0_3.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_3.TabIndex = 42
        Me.picBack0_0_3.TabStop = False
        Me.picBack0_0_3.Visible = False
        '
        'picBack0_0_5
        '
        Me.picBack0_0_5.Location = New System.Drawing.Point(468, 51)
        Me.picBack0_0_5.Name = "picBack0_0_5"
        Me.picBack0_0_5.Size = New System.Drawing.Size(16, 15)
        Me.picBack0_0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_5.TabIndex = 43
        Me.picBack0_0_5.TabStop = False
        Me.picBack0_0_5.Visible = False
        '
        'picBack0_0_6
        '
        Me.picBack0_0_6.Location = New System.Drawing.Point(490, 51)
        Me.picBack0_0_6.Name = "picBack0_0_6"
        Me.picBack0_0_6.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_6.TabIndex = 44
        Me.picBack0_0_6.TabStop = False
        Me.picBack0_0_6.Visible = False
        '
        'picBack0_0_7
        '
        Me.picBack0_0_7.Location = New System.Drawing.Point(513, 51)
        Me.picBack0_0_7.Name = "picBack0_0_7"
        Me.picBack0_0_7.Size = New System.Drawing.Size(16, 15)
        Me.picBack0_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_7.TabIndex = 45
        Me.picBack0_0_7.TabStop = False
        Me.picBack0_0_7.Visible = False
        '
        'picJikiSelect01_01
        '
        Me.picJikiSelect01_01.Location = New System.Drawing.Point(0, 72)
        Me.picJikiSelect01_01.Name = "picJikiSelect01_01"
        Me.picJikiSelect01_01.Size = New System.Drawing.Size(18, 15)
        Me.picJikiSelect01_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect01_01.TabIndex = 46
        Me.picJikiSelect01_01.TabStop = False
        Me.picJikiSelect01_01.Visible = False
        '
        'picJikiSelect01_02
        '
        Me.picJikiSelect01_02.Location = New System.Drawing.Point(24, 72)
        Me.picJikiSelect01_02.Name = "picJikiSelect01_02"
        Me.picJikiSelect01_02.Size = New System.Drawing.Size(19, 15)
        Me.picJikiSelect01_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect01_02.TabIndex = ch_Jiki1_1_Shot1_1_3Wt1_1_MAX
        Me.picJikiSelect01_02.TabStop = False
        Me.picJikiSelect01_02.Visible = False
        '
        'picJikiSelect01_03
        '
        Me.picJikiSelect01_03.Location = New System.Drawing.Point(49, 72)
        Me.picJikiSelect01_03.Name = "picJikiSelect01_03"
        Me.picJikiSelect01_03.Size = New System.Drawing.Size(19, 15)
        Me.picJikiSelect01_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJikiSelect01_03.TabIndex = 48
        Me.picJikiSelect01_03.TabStop = False
        Me.picJikiSelect01_03.Visible = False
        '
        'picBack0_1_0_Obj0_2_1
        '
        Me.picBack0_1_0_Obj0_2_1.Location = New System.Drawing.Point(74, 72)
        Me.picBack0_1_0_Obj0_2_1.Name = "picBack0_1_0_Obj0_2_1"
        Me.picBack0_1_0_Obj0_2_1.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_1_0_Obj0_2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0_Obj0_2_1.TabIndex = 49
        Me.picBack0_1_0_Obj0_2_1.TabStop = False
        Me.picBack0_1_0_Obj0_2_1.Visible = False
        '
        'picBack0_1_0_Obj0_2_2
        '
        Me.picBack0_1_0_Obj0_2_2.Location = New System.Drawing.Point(97, 72)
        Me.picBack0_1_0_Obj0_2_2.Name = "picBack0_1_0_Obj0_2_2"
        Me.picBack0_1_0_Obj0_2_2.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_1_0_Obj0_2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0_Obj0_2_2.TabIndex = 50
        Me.picBack0_1_0_Obj0_2_2.TabStop = False
        Me.picBack0_1_0_Obj0_2_2.Visible = False
        '
        'picBack0_1_0_Obj0_2_2_Hou0_1
        '
        Me.picBack0_1_0_Obj0_2_2_Hou0_1.Location = New System.Drawing.Point(120, 72)
        Me.picBack0_1_0_Obj0_2_2_Hou0_1.Name = "picBack0_1_0_Obj0_2_2_Hou0_1"
        Me.picBack0_1_0_Obj0_2_2_Hou0_1.Size = New System.Drawing.Size(18, 15)
        Me.picBack0_1_0_Obj0_2_2_Hou0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0_Obj0_2_2_Hou0_1.TabIndex = 51
        Me.picBack0_1_0_Obj0_2_2_Hou0_1.TabStop = False
        Me.picBack0_1_0_Obj0_2_2_Hou0_1.Visible = False
        '
        'picBack0_1_0_Obj0_2_2_Hou0_1_V0_1
        '
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Location = New System.Drawing.Point(144, 72)
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Name = "picBack0_1_0_Obj0_2_2_Hou0_1_V0_1"
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Size = New System.Drawing.Size(18, 15)
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.TabIndex = 52
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.TabStop = False
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Visible = False
        '
        'picBack0_1_0_Obj0_2_2_Hou0_1_V0_2
        '
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Location = New System.Drawing.Point(168, 72)
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Name = "picBack0_1_0_Obj0_2_2_Hou0_1_V0_2"
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.TabIndex = 53
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.TabStop = False
        Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Visible = False
        '
        'picBack0_1_0_Obj0_3_1
        '
        Me.picBack0_1_0_Obj0_3_1.Location = New System.Drawing.Point(191, 72)
        Me.picBack0_1_0_Obj0_3_1.Name = "picBack0_1_0_Obj0_3_1"
        Me.picBack0_1_0_Obj0_3_1.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_1_0_Obj0_3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0_Obj0_3_1.TabIndex = 54
        Me.picBack0_1_0_Obj0_3_1.TabStop = False
        Me.picBack0_1_0_Obj0_3_1.Visible = False
        '
        'picBack0_1_0_Obj0_3_2
        '
        Me.picBack0_1_0_Obj0_3_2.Location = New System.Drawing.Point(214, 72)
        Me.picBack0_1_0_Obj0_3_2.Name = "picBack0_1_0_Obj0_3_2"
        Me.picBack0_1_0_Obj0_3_2.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_1_0_Obj0_3_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_1_0_Obj0_3_2.TabIndex = 55
        Me.picBack0_1_0_Obj0_3_2.TabStop = False
        Me.picBack0_1_0_Obj0_3_2.Visible = False
        '
        'picEne1_1_0
        '
        Me.picEne1_1_0.Location = New System.Drawing.Point(237, 72)
        Me.picEne1_1_0.Name = "picEne1_1_0"
        Me.picEne1_1_0.Size = New System.Drawing.Size(17, 15)
        Me.picEne1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne1_1_0.TabIndex = 56
        Me.picEne1_1_0.TabStop = False
        Me.picEne1_1_0.Visible = False
        '
        'picEne1_1_1
        '
        Me.picEne1_1_1.Location = New System.Drawing.Point(260, 72)
        Me.picEne1_1_1.Name = "picEne1_1_1"
        Me.picEne1_1_1.Size = New System.Drawing.Size(17, 15)
        Me.picEne1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne1_1_1.TabIndex = 57
        Me.picEne1_1_1.TabStop = False
        Me.picEne1_1_1.Visible = False
        '
        'picEne1_1_2
        '
        Me.picEne1_1_2.Location = New System.Drawing.Point(283, 72)
        Me.picEne1_1_2.Name = "picEne1_1_2"
        Me.picEne1_1_2.Size = New System.Drawing.Size(17, 15)
        Me.picEne1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne1_1_2.TabIndex = 58
        Me.picEne1_1_2.TabStop = False
        Me.picEne1_1_2.Visible = False
        '
        'picEne1_1_3
        '
        Me.picEne1_1_3.Location = New System.Drawing.Point(306, 72)
        Me.picEne1_1_3.Name = "picEne1_1_3"
        Me.picEne1_1_3.Size = New System.Drawing.Size(17, 15)
        Me.picEne1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne1_1_3.TabIndex = ch_Teki1_1_V1_10_Val0_0_0_MAX
        Me.picEne1_1_3.TabStop = False
        Me.picEne1_1_3.Visible = False
        '
        'picEne1_1_4
        '
        Me.picEne1_1_4.Location = New System.Drawing.Point(329, 72)
        Me.picEne1_1_4.Name = "picEne1_1_4"
        Me.picEne1_1_4.Size = New System.Drawing.Size(17, 15)
        Me.picEne1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne1_1_4.TabIndex = 60
        Me.picEne1_1_4.TabStop = False
        Me.picEne1_1_4.Visible = False
        '
        'picBack0_0_00
        '
        Me.picBack0_0_00.Location = New System.Drawing.Point(352, 72)
        Me.picBack0_0_00.Name = "picBack0_0_00"
        Me.picBack0_0_00.Size = New System.Drawing.Size(18, 15)
        Me.picBack0_0_00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_00.TabIndex = 61
        Me.picBack0_0_00.TabStop = False
        Me.picBack0_0_00.Visible = False
        '
        'picBack0_0_1_0
        '
        Me.picBack0_0_1_0.Location = New System.Drawing.Point(376, 72)
        Me.picBack0_0_1_0.Name = "picBack0_0_1_0"
        Me.picBack0_0_1_0.Size = New System.Drawing.Size(17, 15)
        Me.picBack0_0_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_1_0.TabIndex = 62
        Me.picBack0_0_1_0.TabStop = False
        Me.picBack0_0_1_0.Visible = False
        '
        'picBack0_0_01
        '
        Me.picBack0_0_01.Location = New System.Drawing.Point(399, 72)
        Me.picBack0_0_01.Name = "picBack0_0_01"
        Me.picBack0_0_01.Size = New System.Drawing.Size(16, 15)
        Me.picBack0_0_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_01.TabIndex = 63
        Me.picBack0_0_01.TabStop = False
        Me.picBack0_0_01.Visible = False
        '
        'picEne2_1_0
        '
        Me.picEne2_1_0.Location = New System.Drawing.Point(421, 72)
        Me.picEne2_1_0.Name = "picEne2_1_0"
        Me.picEne2_1_0.Size = New System.Drawing.Size(18, 15)
        Me.picEne2_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne2_1_0.TabIndex = ch_Teki1_1_Bakuhatuen1_1_0_MAX
        Me.picEne2_1_0.TabStop = False
        Me.picEne2_1_0.Visible = False
        '
        'picEne2_1_1
        '
        Me.picEne2_1_1.Location = New System.Drawing.Point(445, 72)
        Me.picEne2_1_1.Name = "picEne2_1_1"
        Me.picEne2_1_1.Size = New System.Drawing.Size(17, 15)
        Me.picEne2_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne2_1_1.TabIndex = 65
        Me.picEne2_1_1.TabStop = False
        Me.picEne2_1_1.Visible = False
        '
        'picEne2_1_2
        '
        Me.picEne2_1_2.Location = New System.Drawing.Point(468, 72)
        Me.picEne2_1_2.Name = "picEne2_1_2"
        Me.picEne2_1_2.Size = New System.Drawing.Size(16, 15)
        Me.picEne2_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne2_1_2.TabIndex = 66
        Me.picEne2_1_2.TabStop = False
        Me.picEne2_1_2.Visible = False
        '
        'picEne2_1_3
        '
        Me.picEne2_1_3.Location = New System.Drawing.Point(490, 72)
        Me.picEne2_1_3.Name = "picEne2_1_3"
        Me.picEne2_1_3.Size = New System.Drawing.Size(17, 15)
        Me.picEne2_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne2_1_3.TabIndex = 67
        Me.picEne2_1_3.TabStop = False
        Me.picEne2_1_3.Visible = False
        '
        'picEne2_1_4
        '
        Me.picEne2_1_4.Location = New System.Drawing.Point(513, 72)
        Me.picEne2_1_4.Name = "picEne2_1_4"
        Me.picEne2_1_4.Size = New System.Drawing.Size(16, 15)
        Me.picEne2_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne2_1_4.TabIndex = 68
        Me.picEne2_1_4.TabStop = False
        Me.picEne2_1_4.Visible = False
        '
        'picEne2_1_5
        '
        Me.picEne2_1_5.Location = New System.Drawing.Point(0, 93)
        Me.picEne2_1_5.Name = "picEne2_1_5"
        Me.picEne2_1_5.Size = New System.Drawing.Size(18, 14)
        Me.picEne2_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne2_1_5.TabIndex = 69
        Me.picEne2_1_5.TabStop = False
        Me.picEne2_1_5.Visible = False
        '
        'picEne3_1_0
        '
        Me.picEne3_1_0.Location = New System.Drawing.Point(24, 93)
        Me.picEne3_1_0.Name = "picEne3_1_0"
        Me.picEne3_1_0.Size = New System.Drawing.Size(19, 14)
        Me.picEne3_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_0.TabIndex = 70
        Me.picEne3_1_0.TabStop = False
        Me.picEne3_1_0.Visible = False
        '
        'picEne3_1_1
        '
        Me.picEne3_1_1.Location = New System.Drawing.Point(49, 93)
        Me.picEne3_1_1.Name = "picEne3_1_1"
        Me.picEne3_1_1.Size = New System.Drawing.Size(19, 14)
        Me.picEne3_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_1.TabIndex = ch_Teki1_1_V_En_Val1_1_0_MAX
        Me.picEne3_1_1.TabStop = False
        Me.picEne3_1_1.Visible = False
        '
        'picEne3_1_2
        '
        Me.picEne3_1_2.Location = New System.Drawing.Point(74, 93)
        Me.picEne3_1_2.Name = "picEne3_1_2"
        Me.picEne3_1_2.Size = New System.Drawing.Size(17, 14)
        Me.picEne3_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_2.TabIndex = 72
        Me.picEne3_1_2.TabStop = False
        Me.picEne3_1_2.Visible = False
        '
        'picEne3_1_3
        '
        Me.picEne3_1_3.Location = New System.Drawing.Point(97, 93)
        Me.picEne3_1_3.Name = "picEne3_1_3"
        Me.picEne3_1_3.Size = New System.Drawing.Size(17, 14)
        Me.picEne3_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_3.TabIndex = 73
        Me.picEne3_1_3.TabStop = False
        Me.picEne3_1_3.Visible = False
        '
        'picEne3_1_4
        '
        Me.picEne3_1_4.Location = New System.Drawing.Point(120, 93)
        Me.picEne3_1_4.Name = "picEne3_1_4"
        Me.picEne3_1_4.Size = New System.Drawing.Size(18, 14)
        Me.picEne3_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_4.TabIndex = 74
        Me.picEne3_1_4.TabStop = False
        Me.picEne3_1_4.Visible = False
        '
        'picEne3_1_5
        '
        Me.picEne3_1_5.Location = New System.Drawing.Point(144, 93)
        Me.picEne3_1_5.Name = "picEne3_1_5"
        Me.picEne3_1_5.Size = New System.Drawing.Size(18, 14)
        Me.picEne3_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_5.TabIndex = 75
        Me.picEne3_1_5.TabStop = False
        Me.picEne3_1_5.Visible = False
        '
        'picEne3_1_6
        '
        Me.picEne3_1_6.Location = New System.Drawing.Point(168, 93)
        Me.picEne3_1_6.Name = "picEne3_1_6"
        Me.picEne3_1_6.Size = New System.Drawing.Size(17, 14)
        Me.picEne3_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_6.TabIndex = 76
        Me.picEne3_1_6.TabStop = False
        Me.picEne3_1_6.Visible = False
        '
        'picBack0_0_02
        '
        Me.picBack0_0_02.Location = New System.Drawing.Point(191, 93)
        Me.picBack0_0_02.Name = "picBack0_0_02"
        Me.picBack0_0_02.Size = New System.Drawing.Size(17, 14)
        Me.picBack0_0_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_02.TabIndex = 77
        Me.picBack0_0_02.TabStop = False
        Me.picBack0_0_02.Visible = False
        '
        'picEne4_1_0
        '
        Me.picEne4_1_0.Location = New System.Drawing.Point(214, 93)
        Me.picEne4_1_0.Name = "picEne4_1_0"
        Me.picEne4_1_0.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_0.TabIndex = 78
        Me.picEne4_1_0.TabStop = False
        Me.picEne4_1_0.Visible = False
        '
        'picEne4_1_1
        '
        Me.picEne4_1_1.Location = New System.Drawing.Point(237, 93)
        Me.picEne4_1_1.Name = "picEne4_1_1"
        Me.picEne4_1_1.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_1.TabIndex = ch_Jiki1_1_Shot1_1_5Wt1_1_MAX
        Me.picEne4_1_1.TabStop = False
        Me.picEne4_1_1.Visible = False
        '
        'picEne4_1_2
        '
        Me.picEne4_1_2.Location = New System.Drawing.Point(260, 93)
        Me.picEne4_1_2.Name = "picEne4_1_2"
        Me.picEne4_1_2.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_2.TabIndex = 80
        Me.picEne4_1_2.TabStop = False
        Me.picEne4_1_2.Visible = False
        '
        'picEne4_1_3
        '
        Me.picEne4_1_3.Location = New System.Drawing.Point(283, 93)
        Me.picEne4_1_3.Name = "picEne4_1_3"
        Me.picEne4_1_3.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_3.TabIndex = 81
        Me.picEne4_1_3.TabStop = False
        Me.picEne4_1_3.Visible = False
        '
        'picEne4_1_4
        '
        Me.picEne4_1_4.Location = New System.Drawing.Point(306, 93)
        Me.picEne4_1_4.Name = "picEne4_1_4"
        Me.picEne4_1_4.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_4.TabIndex = 82
        Me.picEne4_1_4.TabStop = False
        Me.picEne4_1_4.Visible = False
        '
        'picEne4_1_5
        '
        Me.picEne4_1_5.Location = New System.Drawing.Point(329, 93)
        Me.picEne4_1_5.Name = "picEne4_1_5"
        Me.picEne4_1_5.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_5.TabIndex = 83
        Me.picEne4_1_5.TabStop = False
        Me.picEne4_1_5.Visible = False
        '
        'picEne4_1_6
        '
        Me.picEne4_1_6.Location = New System.Drawing.Point(352, 93)
        Me.picEne4_1_6.Name = "picEne4_1_6"
        Me.picEne4_1_6.Size = New System.Drawing.Size(18, 14)
        Me.picEne4_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_6.TabIndex = 84
        Me.picEne4_1_6.TabStop = False
        Me.picEne4_1_6.Visible = False
        '
        'picEne4_1_7
        '
        Me.picEne4_1_7.Location = New System.Drawing.Point(376, 93)
        Me.picEne4_1_7.Name = "picEne4_1_7"
        Me.picEne4_1_7.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_7.TabIndex = 85
        Me.picEne4_1_7.TabStop = False
        Me.picEne4_1_7.Visible = False
        '
        'picEne4_1_8
        '
        Me.picEne4_1_8.Location = New System.Drawing.Point(399, 93)
        Me.picEne4_1_8.Name = "picEne4_1_8"
        Me.picEne4_1_8.Size = New System.Drawing.Size(16, 14)
        Me.picEne4_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_8.TabIndex = 86
        Me.picEne4_1_8.TabStop = False
        Me.picEne4_1_8.Visible = False
        '
        'picEne4_1_9
        '
        Me.picEne4_1_9.Location = New System.Drawing.Point(421, 93)
        Me.picEne4_1_9.Name = "picEne4_1_9"
        Me.picEne4_1_9.Size = New System.Drawing.Size(18, 14)
        Me.picEne4_1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_9.TabIndex = 87
        Me.picEne4_1_9.TabStop = False
        Me.picEne4_1_9.Visible = False
        '
        'picEne4_1_10
        '
        Me.picEne4_1_10.Location = New System.Drawing.Point(445, 93)
        Me.picEne4_1_10.Name = "picEne4_1_10"
        Me.picEne4_1_10.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_10.TabIndex = 88
        Me.picEne4_1_10.TabStop = False
        Me.picEne4_1_10.Visible = False
        '
        'picEne4_1_11
        '
        Me.picEne4_1_11.Location = New System.Drawing.Point(468, 93)
        Me.picEne4_1_11.Name = "picEne4_1_11"
        Me.picEne4_1_11.Size = New System.Drawing.Size(16, 14)
        Me.picEne4_1_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_11.TabIndex = 89
        Me.picEne4_1_11.TabStop = False
        Me.picEne4_1_11.Visible = False
        '
        'picEne4_1_12
        '
        Me.picEne4_1_12.Location = New System.Drawing.Point(490, 93)
        Me.picEne4_1_12.Name = "picEne4_1_12"
        Me.picEne4_1_12.Size = New System.Drawing.Size(17, 14)
        Me.picEne4_1_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_12.TabIndex = 90
        Me.picEne4_1_12.TabStop = False
        Me.picEne4_1_12.Visible = False
        '
        'picEne5_1_0
        '
        Me.picEne5_1_0.Location = New System.Drawing.Point(513, 93)
        Me.picEne5_1_0.Name = "picEne5_1_0"
        Me.picEne5_1_0.Size = New System.Drawing.Size(16, 14)
        Me.picEne5_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_0.TabIndex = 91
        Me.picEne5_1_0.TabStop = False
        Me.picEne5_1_0.Visible = False
        '
        'picEne5_1_1
        '
        Me.picEne5_1_1.Location = New System.Drawing.Point(0, 113)
        Me.picEne5_1_1.Name = "picEne5_1_1"
        Me.picEne5_1_1.Size = New System.Drawing.Size(18, 13)
        Me.picEne5_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_1.TabIndex = 92
        Me.picEne5_1_1.TabStop = False
        Me.picEne5_1_1.Visible = False
        '
        'picEne5_1_2
        '
        Me.picEne5_1_2.Location = New System.Drawing.Point(24, 113)
        Me.picEne5_1_2.Name = "picEne5_1_2"
        Me.picEne5_1_2.Size = New System.Drawing.Size(19, 13)
        Me.picEne5_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_2.TabIndex = 93
        Me.picEne5_1_2.TabStop = False
        Me.picEne5_1_2.Visible = False
        '
        'picEne5_1_4
        '
        Me.picEne5_1_4.Location = New System.Drawing.Point(49, 113)
        Me.picEne5_1_4.Name = "picEne5_1_4"
        Me.picEne5_1_4.Size = New System.Drawing.Size(19, 13)
        Me.picEne5_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_4.TabIndex = 94
        Me.picEne5_1_4.TabStop = False
        Me.picEne5_1_4.Visible = False
        '
        'picEne5_1_3
        '
        Me.picEne5_1_3.Location = New System.Drawing.Point(74, 113)
        Me.picEne5_1_3.Name = "picEne5_1_3"
        Me.picEne5_1_3.Size = New System.Drawing.Size(17, 13)
        Me.picEne5_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_3.TabIndex = 95
        Me.picEne5_1_3.TabStop = False
        Me.picEne5_1_3.Visible = False
        '
        'picEne5_1_5
        '
        Me.picEne5_1_5.Location = New System.Drawing.Point(97, 113)
        Me.picEne5_1_5.Name = "picEne5_1_5"
        Me.picEne5_1_5.Size = New System.Drawing.Size(17, 13)
        Me.picEne5_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_5.TabIndex = 96
        Me.picEne5_1_5.TabStop = False
        Me.picEne5_1_5.Visible = False
        '
        'picEne5_1_6
        '
        Me.picEne5_1_6.Location = New System.Drawing.Point(120, 113)
        Me.picEne5_1_6.Name = "picEne5_1_6"
        Me.picEne5_1_6.Size = New System.Drawing.Size(18, 13)
        Me.picEne5_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_6.TabIndex = 97
        Me.picEne5_1_6.TabStop = False
        Me.picEne5_1_6.Visible = False
        '
        'picEne5_1_8
        '
        Me.picEne5_1_8.Location = New System.Drawing.Point(144, 113)
        Me.picEne5_1_8.Name = "picEne5_1_8"
        Me.picEne5_1_8.Size = New System.Drawing.Size(18, 13)
        Me.picEne5_1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_8.TabIndex = 98
        Me.picEne5_1_8.TabStop = False
        Me.picEne5_1_8.Visible = False
        '
        'picEne5_1_7
        '
        Me.picEne5_1_7.Location = New System.Drawing.Point(168, 113)
        Me.picEne5_1_7.Name = "picEne5_1_7"
        Me.picEne5_1_7.Size = New System.Drawing.Size(17, 13)
        Me.picEne5_1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_7.TabIndex = 99
        Me.picEne5_1_7.TabStop = False
        Me.picEne5_1_7.Visible = False
        '
        'picEne6_1_0
        '
        Me.picEne6_1_0.Location = New System.Drawing.Point(191, 113)
        Me.picEne6_1_0.Name = "picEne6_1_0"
        Me.picEne6_1_0.Size = New System.Drawing.Size(17, 13)
        Me.picEne6_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_0.TabIndex = 100
        Me.picEne6_1_0.TabStop = False
        Me.picEne6_1_0.Visible = False
        '
        'picEne6_1_1
        '
        Me.picEne6_1_1.Location = New System.Drawing.Point(214, 113)
        Me.picEne6_1_1.Name = "picEne6_1_1"
        Me.picEne6_1_1.Size = New System.Drawing.Size(17, 13)
        Me.picEne6_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_1.TabIndex = 101
        Me.picEne6_1_1.TabStop = False
        Me.picEne6_1_1.Visible = False
        '
        'picEne6_1_2
        '
        Me.picEne6_1_2.Location = New System.Drawing.Point(237, 113)
        Me.picEne6_1_2.Name = "picEne6_1_2"
        Me.picEne6_1_2.Size = New System.Drawing.Size(17, 13)
        Me.picEne6_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_2.TabIndex = 102
        Me.picEne6_1_2.TabStop = False
        Me.picEne6_1_2.Visible = False
        '
        'picEne6_1_3
        '
        Me.picEne6_1_3.Location = New System.Drawing.Point(260, 113)
        Me.picEne6_1_3.Name = "picEne6_1_3"
        Me.picEne6_1_3.Size = New System.Drawing.Size(17, 13)
        Me.picEne6_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_3.TabIndex = 103
        Me.picEne6_1_3.TabStop = False
        Me.picEne6_1_3.Visible = False
        '
        'picEne6_1_4
        '
        Me.picEne6_1_4.Location = New System.Drawing.Point(283, 113)
        Me.picEne6_1_4.Name = "picEne6_1_4"
        Me.picEne6_1_4.Size = New System.Drawing.Size(17, 13)
        Me.picEne6_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_4.TabIndex = 104
        Me.picEne6_1_4.TabStop = False
        Me.picEne6_1_4.Visible = False
        '
        'picEne6_1_5
        '
        Me.picEne6_1_5.Location = New System.Drawing.Point(306, 113)
        Me.picEne6_1_5.Name = "picEne6_1_5"
        Me.picEne6_1_5.Size = New System.Drawing.Size(17, 13)
        Me.picEne6_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_5.TabIndex = 105
        Me.picEne6_1_5.TabStop = False
        Me.picEne6_1_5.Visible = False
        '
        'picEne6_1_6
        '
        Me.picEne6_1_6.Location = New System.Drawing.Point(329, 113)
        Me.picEne6_1_6.Name = "picEne6_1_6"
        Me.picEne6_1_6.Size = New System.Drawing.Size(17, 13)
        Me.picEne6_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_6.TabIndex = 106
        Me.picEne6_1_6.TabStop = False
        Me.picEne6_1_6.Visible = False
        '
        'picEne7_1_0
        '
        Me.picEne7_1_0.Location = New System.Drawing.Point(352, 113)
        Me.picEne7_1_0.Name = "picEne7_1_0"
        Me.picEne7_1_0.Size = New System.Drawing.Size(18, 13)
        Me.picEne7_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_0.TabIndex = 107
        Me.picEne7_1_0.TabStop = False
        Me.picEne7_1_0.Visible = False
        '
        'picEne7_1_1
        '
        Me.picEne7_1_1.Location = New System.Drawing.Point(376, 113)
        Me.picEne7_1_1.Name = "picEne7_1_1"
        Me.picEne7_1_1.Size = New System.Drawing.Size(17, 13)
        Me.picEne7_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_1.TabIndex = 108
        Me.picEne7_1_1.TabStop = False
        Me.picEne7_1_1.Visible = False
        '
        'picEne7_1_2
        '
        Me.picEne7_1_2.Location = New System.Drawing.Point(399, 113)
        Me.picEne7_1_2.Name = "picEne7_1_2"
        Me.picEne7_1_2.Size = New System.Drawing.Size(16, 13)
        Me.picEne7_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_2.TabIndex = 109
        Me.picEne7_1_2.TabStop = False
        Me.picEne7_1_2.Visible = False
        '
        'picEne7_1_3
        '
        Me.picEne7_1_3.Location = New System.Drawing.Point(421, 113)
        Me.picEne7_1_3.Name = "picEne7_1_3"
        Me.picEne7_1_3.Size = New System.Drawing.Size(18, 13)
        Me.picEne7_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_3.TabIndex = 110
        Me.picEne7_1_3.TabStop = False
        Me.picEne7_1_3.Visible = False
        '
        'picEne7_1_4
        '
        Me.picEne7_1_4.Location = New System.Drawing.Point(445, 113)
        Me.picEne7_1_4.Name = "picEne7_1_4"
        Me.picEne7_1_4.Size = New System.Drawing.Size(17, 13)
        Me.picEne7_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_4.TabIndex = ch_Jiki1_1_Shot1_1_7Wt1_1_MAX
        Me.picEne7_1_4.TabStop = False
        Me.picEne7_1_4.Visible = False
        '
        'picEne7_1_5
        '
        Me.picEne7_1_5.Location = New System.Drawing.Point(468, 113)
        Me.picEne7_1_5.Name = "picEne7_1_5"
        Me.picEne7_1_5.Size = New System.Drawing.Size(16, 13)
        Me.picEne7_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_5.TabIndex = 112
        Me.picEne7_1_5.TabStop = False
        Me.picEne7_1_5.Visible = False
        '
        'picEne7_1_6
        '
        Me.picEne7_1_6.Location = New System.Drawing.Point(490, 113)
        Me.picEne7_1_6.Name = "picEne7_1_6"
        Me.picEne7_1_6.Size = New System.Drawing.Size(17, 13)
        Me.picEne7_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_6.TabIndex = 113
        Me.picEne7_1_6.TabStop = False
        Me.picEne7_1_6.Visible = False
        '
        'picJbk1_1_0
        '
        Me.picJbk1_1_0.Location = New System.Drawing.Point(513, 113)
        Me.picJbk1_1_0.Name = "picJbk1_1_0"
        Me.picJbk1_1_0.Size = New System.Drawing.Size(16, 13)
        Me.picJbk1_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_0.TabIndex = 114
        Me.picJbk1_1_0.TabStop = False
        Me.picJbk1_1_0.Visible = False
        '
        'picJbk1_1_1
        '
        Me.picJbk1_1_1.Location = New System.Drawing.Point(0, 132)
        Me.picJbk1_1_1.Name = "picJbk1_1_1"
        Me.picJbk1_1_1.Size = New System.Drawing.Size(18, 13)
        Me.picJbk1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_1.TabIndex = 115
        Me.picJbk1_1_1.TabStop = False
        Me.picJbk1_1_1.Visible = False
        '
        'picJbk1_1_2
        '
        Me.picJbk1_1_2.Location = New System.Drawing.Point(24, 132)
        Me.picJbk1_1_2.Name = "picJbk1_1_2"
        Me.picJbk1_1_2.Size = New System.Drawing.Size(19, 13)
        Me.picJbk1_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_2.TabIndex = 116
        Me.picJbk1_1_2.TabStop = False
        Me.picJbk1_1_2.Visible = False
        '
        'picJbk1_1_3
        '
        Me.picJbk1_1_3.Location = New System.Drawing.Point(49, 132)
        Me.picJbk1_1_3.Name = "picJbk1_1_3"
        Me.picJbk1_1_3.Size = New System.Drawing.Size(19, 13)
        Me.picJbk1_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_3.TabIndex = 117
        Me.picJbk1_1_3.TabStop = False
        Me.picJbk1_1_3.Visible = False
        '
        'picJbk1_1_4
        '
        Me.picJbk1_1_4.Location = New System.Drawing.Point(74, 132)
        Me.picJbk1_1_4.Name = "picJbk1_1_4"
        Me.picJbk1_1_4.Size = New System.Drawing.Size(17, 13)
        Me.picJbk1_1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_4.TabIndex = 118
        Me.picJbk1_1_4.TabStop = False
        Me.picJbk1_1_4.Visible = False
        '
        'picJbk1_1_5
        '
        Me.picJbk1_1_5.Location = New System.Drawing.Point(97, 132)
        Me.picJbk1_1_5.Name = "picJbk1_1_5"
        Me.picJbk1_1_5.Size = New System.Drawing.Size(17, 13)
        Me.picJbk1_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_5.TabIndex = 119
        Me.picJbk1_1_5.TabStop = False
        Me.picJbk1_1_5.Visible = False
        '
        'picJbk1_1_6
        '
        Me.picJbk1_1_6.Location = New System.Drawing.Point(120, 132)
        Me.picJbk1_1_6.Name = "picJbk1_1_6"
        Me.picJbk1_1_6.Size = New System.Drawing.Size(18, 13)
        Me.picJbk1_1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_6.TabIndex = 120
        Me.picJbk1_1_6.TabStop = False
        Me.picJbk1_1_6.Visible = False
        '
        'picJiki1_1Shot1_7
        '
        Me.picJiki1_1Shot1_7.Location = New System.Drawing.Point(144, 132)
        Me.picJiki1_1Shot1_7.Name = "picJiki1_1Shot1_7"
        Me.picJiki1_1Shot1_7.Size = New System.Drawing.Size(18, 13)
        Me.picJiki1_1Shot1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_7.TabIndex = 121
        Me.picJiki1_1Shot1_7.TabStop = False
        Me.picJiki1_1Shot1_7.Visible = False
        '
        'picJiki1_1Shot1_8
        '
        Me.picJiki1_1Shot1_8.Location = New System.Drawing.Point(168, 132)
        Me.picJiki1_1Shot1_8.Name = "picJiki1_1Shot1_8"
        Me.picJiki1_1Shot1_8.Size = New System.Drawing.Size(17, 13)
        Me.picJiki1_1Shot1_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_8.TabIndex = 122
        Me.picJiki1_1Shot1_8.TabStop = False
        Me.picJiki1_1Shot1_8.Visible = False
        '
        'picJiki1_1Shot1_9
        '
        Me.picJiki1_1Shot1_9.Location = New System.Drawing.Point(191, 132)
        Me.picJiki1_1Shot1_9.Name = "picJiki1_1Shot1_9"
        Me.picJiki1_1Shot1_9.Size = New System.Drawing.Size(17, 13)
        Me.picJiki1_1Shot1_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_9.TabIndex = 123
        Me.picJiki1_1Shot1_9.TabStop = False
        Me.picJiki1_1Shot1_9.Visible = False
        '
        'picJiki1_1Shot1_10
        '
        Me.picJiki1_1Shot1_10.Location = New System.Drawing.Point(214, 132)
        Me.picJiki1_1Shot1_10.Name = "picJiki1_1Shot1_10"
        Me.picJiki1_1Shot1_10.Size = New System.Drawing.Size(17, 13)
        Me.picJiki1_1Shot1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1Shot1_10.TabIndex = 124
        Me.picJiki1_1Shot1_10.TabStop = False
        Me.picJiki1_1Shot1_10.Visible = False
        '
        'picLaser0_0_0
        '
        Me.picLaser0_0_0.Location = New System.Drawing.Point(237, 132)
        Me.picLaser0_0_0.Name = "picLaser0_0_0"
        Me.picLaser0_0_0.Size = New System.Drawing.Size(17, 13)
        Me.picLaser0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser0_0_0.TabIndex = 125
        Me.picLaser0_0_0.TabStop = False
        Me.picLaser0_0_0.Visible = False
        '
        'picLaser0_0_1
        '
        Me.picLaser0_0_1.Location = New System.Drawing.Point(260, 132)
        Me.picLaser0_0_1.Name = "picLaser0_0_1"
        Me.picLaser0_0_1.Size = New System.Drawing.Size(17, 13)
        Me.picLaser0_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser0_0_1.TabIndex = 126
        Me.picLaser0_0_1.TabStop = False
        Me.picLaser0_0_1.Visible = False
        '
        'picLaser0_0_2
        '
        Me.picLaser0_0_2.Location = New System.Drawing.Point(283, 132)
        Me.picLaser0_0_2.Name = "picLaser0_0_2"
        Me.picLaser0_0_2.Size = New System.Drawing.Size(17, 13)
        Me.picLaser0_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser0_0_2.TabIndex = 127
        Me.picLaser0_0_2.TabStop = False
        Me.picLaser0_0_2.Visible = False
        '
        'picLaser0_0_3
        '
        Me.picLaser0_0_3.Location = New System.Drawing.Point(306, 132)
        Me.picLaser0_0_3.Name = "picLaser0_0_3"
        Me.picLaser0_0_3.Size = New System.Drawing.Size(17, 13)
        Me.picLaser0_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser0_0_3.TabIndex = ch_Teki1_1_55_Bakuhatuen1_1_0_MAX
        Me.picLaser0_0_3.TabStop = False
        Me.picLaser0_0_3.Visible = False
        '
        'picLaser1_0_0
        '
        Me.picLaser1_0_0.Location = New System.Drawing.Point(329, 132)
        Me.picLaser1_0_0.Name = "picLaser1_0_0"
        Me.picLaser1_0_0.Size = New System.Drawing.Size(17, 13)
        Me.picLaser1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser1_0_0.TabIndex = 129
        Me.picLaser1_0_0.TabStop = False
        Me.picLaser1_0_0.Visible = False
        '
        'picLaser1_0_1
        '
        Me.picLaser1_0_1.Location = New System.Drawing.Point(352, 132)
        Me.picLaser1_0_1.Name = "picLaser1_0_1"
        Me.picLaser1_0_1.Size = New System.Drawing.Size(18, 13)
        Me.picLaser1_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser1_0_1.TabIndex = 130
        Me.picLaser1_0_1.TabStop = False
        Me.picLaser1_0_1.Visible = False
        '
        'picLaser1_0_2
        '
        Me.picLaser1_0_2.Location = New System.Drawing.Point(376, 132)
        Me.picLaser1_0_2.Name = "picLaser1_0_2"
        Me.picLaser1_0_2.Size = New System.Drawing.Size(17, 13)
        Me.picLaser1_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser1_0_2.TabIndex = 131
        Me.picLaser1_0_2.TabStop = False
        Me.picLaser1_0_2.Visible = False
        '
        'picItem1_0
        '
        Me.picItem1_0.Location = New System.Drawing.Point(399, 132)
        Me.picItem1_0.Name = "picItem1_0"
        Me.picItem1_0.Size = New System.Drawing.Size(16, 13)
        Me.picItem1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_0.TabIndex = 132
        Me.picItem1_0.TabStop = False
        Me.picItem1_0.Visible = False
        '
        'picItem1_1
        '
        Me.picItem1_1.Location = New System.Drawing.Point(421, 132)
        Me.picItem1_1.Name = "picItem1_1"
        Me.picItem1_1.Size = New System.Drawing.Size(18, 13)
        Me.picItem1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picItem1_1.TabIndex = 133
        Me.picItem1_1.TabStop = False
        Me.picItem1_1.Visible = False
        '
        'picZ_Val_01
        '
        Me.picZ_Val_01.Location = New System.Drawing.Point(445, 132)
        Me.picZ_Val_01.Name = "picZ_Val_01"
        Me.picZ_Val_01.Size = New System.Drawing.Size(17, 13)
        Me.picZ_Val_01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_01.TabIndex = 134
        Me.picZ_Val_01.TabStop = False
        Me.picZ_Val_01.Visible = False
        '
        'picZ_Val_02
        '
        Me.picZ_Val_02.Location = New System.Drawing.Point(468, 132)
        Me.picZ_Val_02.Name = "picZ_Val_02"
        Me.picZ_Val_02.Size = New System.Drawing.Size(16, 13)
        Me.picZ_Val_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_02.TabIndex = 135
        Me.picZ_Val_02.TabStop = False
        Me.picZ_Val_02.Visible = False
        '
        'picZ_Val_03
        '
        Me.picZ_Val_03.Location = New System.Drawing.Point(490, 132)
        Me.picZ_Val_03.Name = "picZ_Val_03"
        Me.picZ_Val_03.Size = New System.Drawing.Size(17, 13)
        Me.picZ_Val_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_03.TabIndex = 136
        Me.picZ_Val_03.TabStop = False
        Me.picZ_Val_03.Visible = False
        '
        'picZ_Val_04
        '
        Me.picZ_Val_04.Location = New System.Drawing.Point(513, 132)
        Me.picZ_Val_04.Name = "picZ_Val_04"
        Me.picZ_Val_04.Size = New System.Drawing.Size(16, 13)
        Me.picZ_Val_04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_04.TabIndex = 137
        Me.picZ_Val_04.TabStop = False
        Me.picZ_Val_04.Visible = False
        '
        'picZ_Val_05
        '
        Me.picZ_Val_05.Location = New System.Drawing.Point(0, 151)
        Me.picZ_Val_05.Name = "picZ_Val_05"
        Me.picZ_Val_05.Size = New System.Drawing.Size(18, 13)
        Me.picZ_Val_05.TabIndex = 138
        Me.picZ_Val_05.TabStop = False
        Me.picZ_Val_05.Visible = False
        '
        'picZ_Val_06
        '
        Me.picZ_Val_06.Location = New System.Drawing.Point(24, 151)
        Me.picZ_Val_06.Name = "picZ_Val_06"
        Me.picZ_Val_06.Size = New System.Drawing.Size(19, 13)
        Me.picZ_Val_06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_06.TabIndex = 139
        Me.picZ_Val_06.TabStop = False
        Me.picZ_Val_06.Visible = False
        '
        'picZ_Val_07
        '
        Me.picZ_Val_07.Location = New System.Drawing.Point(49, 151)
        Me.picZ_Val_07.Name = "picZ_Val_07"
        Me.picZ_Val_07.Size = New System.Drawing.Size(19, 13)
        Me.picZ_Val_07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_07.TabIndex = 140
        Me.picZ_Val_07.TabStop = False
        Me.picZ_Val_07.Visible = False
        '
        'picZ_Val_08
        '
        Me.picZ_Val_08.Location = New System.Drawing.Point(74, 151)
        Me.picZ_Val_08.Name = "picZ_Val_08"
        Me.picZ_Val_08.Size = New System.Drawing.Size(17, 13)
        Me.picZ_Val_08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_08.TabIndex = 141
        Me.picZ_Val_08.TabStop = False
        Me.picZ_Val_08.Visible = False
        '
        'picZ_Val_09
        '
        Me.picZ_Val_09.Location = New System.Drawing.Point(97, 151)
        Me.picZ_Val_09.Name = "picZ_Val_09"
        Me.picZ_Val_09.Size = New System.Drawing.Size(17, 13)
        Me.picZ_Val_09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picZ_Val_09.TabIndex = 142
        Me.picZ_Val_09.TabStop = False
        Me.picZ_Val_09.Visible = False
        '
        'picJiki1_1_Kou1_1_1
        '
        Me.picJiki1_1_Kou1_1_1.Location = New System.Drawing.Point(120, 151)
        Me.picJiki1_1_Kou1_1_1.Name = "picJiki1_1_Kou1_1_1"
        Me.picJiki1_1_Kou1_1_1.Size = New System.Drawing.Size(18, 13)
        Me.picJiki1_1_Kou1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_1_Kou1_1_1.TabIndex = 143
        Me.picJiki1_1_Kou1_1_1.TabStop = False
        Me.picJiki1_1_Kou1_1_1.Visible = False
        '
        'picJiki1_2_Kou1_1_1
        '
        Me.picJiki1_2_Kou1_1_1.Location = New System.Drawing.Point(144, 151)
        Me.picJiki1_2_Kou1_1_1.Name = "picJiki1_2_Kou1_1_1"
        Me.picJiki1_2_Kou1_1_1.Size = New System.Drawing.Size(18, 13)
        Me.picJiki1_2_Kou1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_2_Kou1_1_1.TabIndex = 144
        Me.picJiki1_2_Kou1_1_1.TabStop = False
        Me.picJiki1_2_Kou1_1_1.Visible = False
        '
        'picJiki1_3_Kou1_1_1
        '
        Me.picJiki1_3_Kou1_1_1.Location = New System.Drawing.Point(168, 151)
        Me.picJiki1_3_Kou1_1_1.Name = "picJiki1_3_Kou1_1_1"
        Me.picJiki1_3_Kou1_1_1.Size = New System.Drawing.Size(17, 13)
        Me.picJiki1_3_Kou1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJiki1_3_Kou1_1_1.TabIndex = 145
        Me.picJiki1_3_Kou1_1_1.TabStop = False
        Me.picJiki1_3_Kou1_1_1.Visible = False
        '
        'picWarning1_1
        '
        Me.picWarning1_1.Location = New System.Drawing.Point(191, 151)
        Me.picWarning1_1.Name = "picWarning1_1"
        Me.picWarning1_1.Size = New System.Drawing.Size(17, 13)
        Me.picWarning1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWarning1_1.TabIndex = 146
        Me.picWarning1_1.TabStop = False
        Me.picWarning1_1.Visible = False
        '
        'picStart1_1
        '
        Me.picStart1_1.Location = New System.Drawing.Point(214, 151)
        Me.picStart1_1.Name = "picStart1_1"
        Me.picStart1_1.Size = New System.Drawing.Size(17, 13)
        Me.picStart1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStart1_1.TabIndex = 147
        Me.picStart1_1.TabStop = False
        Me.picStart1_1.Visible = False
        '
        'picClear1_1
        '
        Me.picClear1_1.Location = New System.Drawing.Point(237, 151)
        Me.picClear1_1.Name = "picClear1_1"
        Me.picClear1_1.Size = New System.Drawing.Size(17, 13)
        Me.picClear1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClear1_1.TabIndex = 148
        Me.picClear1_1.TabStop = False
        Me.picClear1_1.Visible = False
        '
        'picNext1_1
        '
        Me.picNext1_1.Location = New System.Drawing.Point(260, 151)
        Me.picNext1_1.Name = "picNext1_1"
        Me.picNext1_1.Size = New System.Drawing.Size(17, 13)
        Me.picNext1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNext1_1.TabIndex = 149
        Me.picNext1_1.TabStop = False
        Me.picNext1_1.Visible = False
        '
        'picJ_L_1_1
        '
        Me.picJ_L_1_1.Location = New System.Drawing.Point(283, 151)
        Me.picJ_L_1_1.Name = "picJ_L_1_1"
        Me.picJ_L_1_1.Size = New System.Drawing.Size(17, 13)
        Me.picJ_L_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJ_L_1_1.TabIndex = 150
        Me.picJ_L_1_1.TabStop = False
        Me.picJ_L_1_1.Visible = False
        '
        'picJ_L_1_2
        '
        Me.picJ_L_1_2.Location = New System.Drawing.Point(306, 151)
        Me.picJ_L_1_2.Name = "picJ_L_1_2"
        Me.picJ_L_1_2.Size = New System.Drawing.Size(17, 13)
        Me.picJ_L_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJ_L_1_2.TabIndex = 151
        Me.picJ_L_1_2.TabStop = False
        Me.picJ_L_1_2.Visible = False
        '
        'picJ_L_1_3
        '
        Me.picJ_L_1_3.Location = New System.Drawing.Point(329, 151)
        Me.picJ_L_1_3.Name = "picJ_L_1_3"
        Me.picJ_L_1_3.Size = New System.Drawing.Size(17, 13)
        Me.picJ_L_1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJ_L_1_3.TabIndex = 152
        Me.picJ_L_1_3.TabStop = False
        Me.picJ_L_1_3.Visible = False
        '
        'picLockMk1_1
        '
        Me.picLockMk1_1.Location = New System.Drawing.Point(352, 151)
        Me.picLockMk1_1.Name = "picLockMk1_1"
        Me.picLockMk1_1.Size = New System.Drawing.Size(18, 13)
        Me.picLockMk1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_1.TabIndex = 153
        Me.picLockMk1_1.TabStop = False
        Me.picLockMk1_1.Visible = False
        '
        'picLockMk1_2
        '
        Me.picLockMk1_2.Location = New System.Drawing.Point(376, 151)
        Me.picLockMk1_2.Name = "picLockMk1_2"
        Me.picLockMk1_2.Size = New System.Drawing.Size(17, 13)
        Me.picLockMk1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_2.TabIndex = 154
        Me.picLockMk1_2.TabStop = False
        Me.picLockMk1_2.Visible = False
        '
        'picLockMk1_3
        '
        Me.picLockMk1_3.Location = New System.Drawing.Point(399, 151)
        Me.picLockMk1_3.Name = "picLockMk1_3"
        Me.picLockMk1_3.Size = New System.Drawing.Size(16, 13)
        Me.picLockMk1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockMk1_3.TabIndex = 155
        Me.picLockMk1_3.TabStop = False
        Me.picLockMk1_3.Visible = False
        '
        'picLockPn1_1
        '
        Me.picLockPn1_1.Location = New System.Drawing.Point(421, 151)
        Me.picLockPn1_1.Name = "picLockPn1_1"
        Me.picLockPn1_1.Size = New System.Drawing.Size(18, 13)
        Me.picLockPn1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockPn1_1.TabIndex = 156
        Me.picLockPn1_1.TabStop = False
        Me.picLockPn1_1.Visible = False
        '
        'picLockPn2_1
        '
        Me.picLockPn2_1.Location = New System.Drawing.Point(445, 151)
        Me.picLockPn2_1.Name = "picLockPn2_1"
        Me.picLockPn2_1.Size = New System.Drawing.Size(17, 13)
        Me.picLockPn2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockPn2_1.TabIndex = 157
        Me.picLockPn2_1.TabStop = False
        Me.picLockPn2_1.Visible = False
        '
        'picLockPn3_1
        '
        Me.picLockPn3_1.Location = New System.Drawing.Point(468, 151)
        Me.picLockPn3_1.Name = "picLockPn3_1"
        Me.picLockPn3_1.Size = New System.Drawing.Size(16, 13)
        Me.picLockPn3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLockPn3_1.TabIndex = 158
        Me.picLockPn3_1.TabStop = False
        Me.picLockPn3_1.Visible = False
        '
        'picStaff1_1
        '
        Me.picStaff1_1.Location = New System.Drawing.Point(490, 151)
        Me.picStaff1_1.Name = "picStaff1_1"
        Me.picStaff1_1.Size = New System.Drawing.Size(17, 13)
        Me.picStaff1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStaff1_1.TabIndex = 159
        Me.picStaff1_1.TabStop = False
        Me.picStaff1_1.Visible = False
        '
        'picBack0_0_0_Txt0_0_0
        '
        Me.picBack0_0_0_Txt0_0_0.Location = New System.Drawing.Point(513, 151)
        Me.picBack0_0_0_Txt0_0_0.Name = "picBack0_0_0_Txt0_0_0"
        Me.picBack0_0_0_Txt0_0_0.Size = New System.Drawing.Size(16, 13)
        Me.picBack0_0_0_Txt0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack0_0_0_Txt0_0_0.TabIndex = ch_Jiki1_1_Bakuhatuen1_1_0_MAX
        Me.picBack0_0_0_Txt0_0_0.TabStop = False
        Me.picBack0_0_0_Txt0_0_0.Visible = False
        '
        'picLayerImage1_1
        '
        Me.picLayerImage1_1.Location = New System.Drawing.Point(0, 170)
        Me.picLayerImage1_1.Name = "picLayerImage1_1"
        Me.picLayerImage1_1.Size = New System.Drawing.Size(18, 13)
        Me.picLayerImage1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLayerImage1_1.TabIndex = 161
        Me.picLayerImage1_1.TabStop = False
        Me.picLayerImage1_1.Visible = False
        '
        'picCd_Im_0_1
        '
        Me.picCd_Im_0_1.Location = New System.Drawing.Point(24, 170)
        Me.picCd_Im_0_1.Name = "picCd_Im_0_1"
        Me.picCd_Im_0_1.Size = New System.Drawing.Size(19, 13)
        Me.picCd_Im_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_1.TabIndex = 162
        Me.picCd_Im_0_1.TabStop = False
        Me.picCd_Im_0_1.Visible = False
        '
        'picCd_Im_0_2
        '
        Me.picCd_Im_0_2.Location = New System.Drawing.Point(49, 170)
        Me.picCd_Im_0_2.Name = "picCd_Im_0_2"
        Me.picCd_Im_0_2.Size = New System.Drawing.Size(19, 13)
        Me.picCd_Im_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_2.TabIndex = 163
        Me.picCd_Im_0_2.TabStop = False
        Me.picCd_Im_0_2.Visible = False
        '
        'picCd_Im_0_3
        '
        Me.picCd_Im_0_3.Location = New System.Drawing.Point(74, 170)
        Me.picCd_Im_0_3.Name = "picCd_Im_0_3"
        Me.picCd_Im_0_3.Size = New System.Drawing.Size(17, 13)
        Me.picCd_Im_0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_3.TabIndex = 164
        Me.picCd_Im_0_3.TabStop = False
        Me.picCd_Im_0_3.Visible = False
        '
        'picCd_Im_0_4
        '
        Me.picCd_Im_0_4.Location = New System.Drawing.Point(97, 170)
        Me.picCd_Im_0_4.Name = "picCd_Im_0_4"
        Me.picCd_Im_0_4.Size = New System.Drawing.Size(17, 13)
        Me.picCd_Im_0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCd_Im_0_4.TabIndex = 165
        Me.picCd_Im_0_4.TabStop = False
        Me.picCd_Im_0_4.Visible = False
        '
        'picEnd1_1
        '
        Me.picEnd1_1.Location = New System.Drawing.Point(120, 170)
        Me.picEnd1_1.Name = "picEnd1_1"
        Me.picEnd1_1.Size = New System.Drawing.Size(18, 13)
        Me.picEnd1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEnd1_1.TabIndex = 166
        Me.picEnd1_1.TabStop = False
        Me.picEnd1_1.Visible = False
        '
        'picScore1_1
        '
        Me.picScore1_1.Location = New System.Drawing.Point(144, 170)
        Me.picScore1_1.Name = "picScore1_1"
        Me.picScore1_1.Size = New System.Drawing.Size(18, 13)
        Me.picScore1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picScore1_1.TabIndex = 167
        Me.picScore1_1.TabStop = False
        Me.picScore1_1.Visible = False
        '
        'picRanking1_1
        '
        Me.picRanking1_1.Location = New System.Drawing.Point(168, 170)
        Me.picRanking1_1.Name = "picRanking1_1"
        Me.picRanking1_1.Size = New System.Drawing.Size(17, 13)
        Me.picRanking1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRanking1_1.TabIndex = 168
        Me.picRanking1_1.TabStop = False
        Me.picRanking1_1.Visible = False
        '
        'picKiroku1_1
        '
        Me.picKiroku1_1.Location = New System.Drawing.Point(191, 170)
        Me.picKiroku1_1.Name = "picKiroku1_1"
        Me.picKiroku1_1.Size = New System.Drawing.Size(17, 13)
        Me.picKiroku1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKiroku1_1.TabIndex = 169
        Me.picKiroku1_1.TabStop = False
        Me.picKiroku1_1.Visible = False
        '
        'picKirokuHyou1_1
        '
        Me.picKirokuHyou1_1.Location = New System.Drawing.Point(214, 170)
        Me.picKirokuHyou1_1.Name = "picKirokuHyou1_1"
        Me.picKirokuHyou1_1.Size = New System.Drawing.Size(17, 13)
        Me.picKirokuHyou1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picKirokuHyou1_1.TabIndex = 170
        Me.picKirokuHyou1_1.TabStop = False
        Me.picKirokuHyou1_1.Visible = False
        '
        'picComplete1_1
        '
        Me.picComplete1_1.Location = New System.Drawing.Point(237, 170)
        Me.picComplete1_1.Name = "picComplete1_1"
        Me.picComplete1_1.Size = New System.Drawing.Size(17, 13)
        Me.picComplete1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picComplete1_1.TabIndex = 171
        Me.picComplete1_1.TabStop = False
        Me.picComplete1_1.Visible = False
        '
        'picMyshot1ygp
        '
        Me.picMyshot1ygp.Location = New System.Drawing.Point(260, 170)
        Me.picMyshot1ygp.Name = "picMyshot1ygp"
        Me.picMyshot1ygp.Size = New System.Drawing.Size(17, 13)
        Me.picMyshot1ygp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygp.TabIndex = 172
        Me.picMyshot1ygp.TabStop = False
        Me.picMyshot1ygp.Visible = False
        '
        'picMyshot1ygmb
        '
        Me.picMyshot1ygmb.Location = New System.Drawing.Point(283, 170)
        Me.picMyshot1ygmb.Name = "picMyshot1ygmb"
        Me.picMyshot1ygmb.Size = New System.Drawing.Size(17, 13)
        Me.picMyshot1ygmb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyshot1ygmb.TabIndex = 173
        Me.picMyshot1ygmb.TabStop = False
        Me.picMyshot1ygmb.Visible = False
        '
        'picLaser2_0_0
        '
        Me.picLaser2_0_0.Location = New System.Drawing.Point(306, 170)
        Me.picLaser2_0_0.Name = "picLaser2_0_0"
        Me.picLaser2_0_0.Size = New System.Drawing.Size(17, 13)
        Me.picLaser2_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser2_0_0.TabIndex = 174
        Me.picLaser2_0_0.TabStop = False
        Me.picLaser2_0_0.Visible = False
        '
        'picLaser3_0_0
        '
        Me.picLaser3_0_0.Location = New System.Drawing.Point(329, 170)
        Me.picLaser3_0_0.Name = "picLaser3_0_0"
        Me.picLaser3_0_0.Size = New System.Drawing.Size(17, 13)
        Me.picLaser3_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser3_0_0.TabIndex = 175
        Me.picLaser3_0_0.TabStop = False
        Me.picLaser3_0_0.Visible = False
        '
        'picLaser4_0_0
        '
        Me.picLaser4_0_0.Location = New System.Drawing.Point(352, 170)
        Me.picLaser4_0_0.Name = "picLaser4_0_0"
        Me.picLaser4_0_0.Size = New System.Drawing.Size(18, 13)
        Me.picLaser4_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser4_0_0.TabIndex = 176
        Me.picLaser4_0_0.TabStop = False
        Me.picLaser4_0_0.Visible = False
        '
        'picLaser2_0_1
        '
        Me.picLaser2_0_1.Location = New System.Drawing.Point(376, 170)
        Me.picLaser2_0_1.Name = "picLaser2_0_1"
        Me.picLaser2_0_1.Size = New System.Drawing.Size(17, 13)
        Me.picLaser2_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser2_0_1.TabIndex = 177
        Me.picLaser2_0_1.TabStop = False
        Me.picLaser2_0_1.Visible = False
        '
        'picLaser2_0_2
        '
        Me.picLaser2_0_2.Location = New System.Drawing.Point(399, 170)
        Me.picLaser2_0_2.Name = "picLaser2_0_2"
        Me.picLaser2_0_2.Size = New System.Drawing.Size(16, 13)
        Me.picLaser2_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser2_0_2.TabIndex = 178
        Me.picLaser2_0_2.TabStop = False
        Me.picLaser2_0_2.Visible = False
        '
        'picLaser3_0_1
        '
        Me.picLaser3_0_1.Location = New System.Drawing.Point(421, 170)
        Me.picLaser3_0_1.Name = "picLaser3_0_1"
        Me.picLaser3_0_1.Size = New System.Drawing.Size(18, 13)
        Me.picLaser3_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser3_0_1.TabIndex = 179
        Me.picLaser3_0_1.TabStop = False
        Me.picLaser3_0_1.Visible = False
        '
        'picLaser3_0_2
        '
        Me.picLaser3_0_2.Location = New System.Drawing.Point(445, 170)
        Me.picLaser3_0_2.Name = "picLaser3_0_2"
        Me.picLaser3_0_2.Size = New System.Drawing.Size(17, 13)
        Me.picLaser3_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser3_0_2.TabIndex = 180
        Me.picLaser3_0_2.TabStop = False
        Me.picLaser3_0_2.Visible = False
        '
        'picLaser4_0_1
        '
        Me.picLaser4_0_1.Location = New System.Drawing.Point(468, 170)
        Me.picLaser4_0_1.Name = "picLaser4_0_1"
        Me.picLaser4_0_1.Size = New System.Drawing.Size(16, 13)
        Me.picLaser4_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser4_0_1.TabIndex = 181
        Me.picLaser4_0_1.TabStop = False
        Me.picLaser4_0_1.Visible = False
        '
        'picLaser4_0_2
        '
        Me.picLaser4_0_2.Location = New System.Drawing.Point(490, 170)
        Me.picLaser4_0_2.Name = "picLaser4_0_2"
        Me.picLaser4_0_2.Size = New System.Drawing.Size(17, 13)
        Me.picLaser4_0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLaser4_0_2.TabIndex = 182
        Me.picLaser4_0_2.TabStop = False
        Me.picLaser4_0_2.Visible = False
        '
        'picEne1_1_1_Bkf1_1_1
        '
        Me.picEne1_1_1_Bkf1_1_1.Location = New System.Drawing.Point(513, 170)
        Me.picEne1_1_1_Bkf1_1_1.Name = "picEne1_1_1_Bkf1_1_1"
        Me.picEne1_1_1_Bkf1_1_1.Size = New System.Drawing.Size(16, 13)
        Me.picEne1_1_1_Bkf1_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne1_1_1_Bkf1_1_1.TabIndex = 183
        Me.picEne1_1_1_Bkf1_1_1.TabStop = False
        Me.picEne1_1_1_Bkf1_1_1.Visible = False
        '
        'picEne2_1_0_Bkf2_1_0
        '
        Me.picEne2_1_0_Bkf2_1_0.Location = New System.Drawing.Point(0, 189)
        Me.picEne2_1_0_Bkf2_1_0.Name = "picEne2_1_0_Bkf2_1_0"
        Me.picEne2_1_0_Bkf2_1_0.Size = New System.Drawing.Size(18, 14)
        Me.picEne2_1_0_Bkf2_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne2_1_0_Bkf2_1_0.TabIndex = 184
        Me.picEne2_1_0_Bkf2_1_0.TabStop = False
        Me.picEne2_1_0_Bkf2_1_0.Visible = False
        '
        'picEne3_1_0_Bkf3_1_0
        '
        Me.picEne3_1_0_Bkf3_1_0.Location = New System.Drawing.Point(24, 189)
        Me.picEne3_1_0_Bkf3_1_0.Name = "picEne3_1_0_Bkf3_1_0"
        Me.picEne3_1_0_Bkf3_1_0.Size = New System.Drawing.Size(19, 14)
        Me.picEne3_1_0_Bkf3_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne3_1_0_Bkf3_1_0.TabIndex = 185
        Me.picEne3_1_0_Bkf3_1_0.TabStop = False
        Me.picEne3_1_0_Bkf3_1_0.Visible = False
        '
        'picEne4_1_5_Bkf4_1_5
        '
        Me.picEne4_1_5_Bkf4_1_5.Location = New System.Drawing.Point(49, 189)
        Me.picEne4_1_5_Bkf4_1_5.Name = "picEne4_1_5_Bkf4_1_5"
        Me.picEne4_1_5_Bkf4_1_5.Size = New System.Drawing.Size(19, 14)
        Me.picEne4_1_5_Bkf4_1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne4_1_5_Bkf4_1_5.TabIndex = 186
        Me.picEne4_1_5_Bkf4_1_5.TabStop = False
        Me.picEne4_1_5_Bkf4_1_5.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.TimerToolStripMenuItem, Me.PlayerToolStripMenuItem, Me.OptionToolStripMenuItem, Me.ShotToolStripMenuItem, Me.PlayStyleToolStripMenuItem, Me.LevelToolStripMenuItem, Me.FormToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 224)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stage1ToolStripMenuItem, Me.Stage2ToolStripMenuItem, Me.Stage3ToolStripMenuItem, Me.Stage4ToolStripMenuItem, Me.Stage5ToolStripMenuItem, Me.Stage6ToolStripMenuItem, Me.Stage7ToolStripMenuItem, Me.StageAllToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'Stage1ToolStripMenuItem
        '
        Me.Stage1ToolStripMenuItem.CheckOnClick = True
        Me.Stage1ToolStripMenuItem.Name = "Stage1ToolStripMenuItem"
        Me.Stage1ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.Stage1ToolStripMenuItem.Text = "Stage 1"
        '
        'Stage2ToolStripMenuItem
        '
        Me.Stage2ToolStripMenuItem.CheckOnClick = True
        Me.Stage2ToolStripMenuItem.Name = "Stage2ToolStripMenuItem"
        Me.Stage2ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.Stage2ToolStripMenuItem.Text = "Stage 2"
        '
        'Stage3ToolStripMenuItem
        '
        Me.Stage3ToolStripMenuItem.CheckOnClick = True
        Me.Stage3ToolStripMenuItem.Name = "Stage3ToolStripMenuItem"
        Me.Stage3ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.Stage3ToolStripMenuItem.Text = "Stage 3"
        '
        'Stage4ToolStripMenuItem
        '
        Me.Stage4ToolStripMenuItem.CheckOnClick = True
        Me.Stage4ToolStripMenuItem.Name = "Stage4ToolStripMenuItem"
        Me.Stage4ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.Stage4ToolStripMenuItem.Text = "Stage 4"
        '
        'Stage5ToolStripMenuItem
        '
        Me.Stage5ToolStripMenuItem.CheckOnClick = True
        Me.Stage5ToolStripMenuItem.Name = "Stage5ToolStripMenuItem"
        Me.Stage5ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.Stage5ToolStripMenuItem.Text = "Stage 5"
        '
        'Stage6ToolStripMenuItem
        '
        Me.Stage6ToolStripMenuItem.CheckOnClick = True
        Me.Stage6ToolStripMenuItem.Name = "Stage6ToolStripMenuItem"
        Me.Stage6ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.Stage6ToolStripMenuItem.Text = "Stage 6"
        '
        'Stage7ToolStripMenuItem
        '
        Me.Stage7ToolStripMenuItem.CheckOnClick = True
        Me.Stage7ToolStripMenuItem.Name = "Stage7ToolStripMenuItem"
        Me.Stage7ToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.Stage7ToolStripMenuItem.Text = "Stage 7"
        '
        'StageAllToolStripMenuItem
        '
        Me.StageAllToolStripMenuItem.CheckOnClick = True
        Me.StageAllToolStripMenuItem.Name = "StageAllToolStripMenuItem"
        Me.StageAllToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.StageAllToolStripMenuItem.Text = "Stage All"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Timer5ToolStripMenuItem, Me.Timer10ToolStripMenuItem, Me.Timer15ToolStripMenuItem, Me.Timer20ToolStripMenuItem, Me.Timer25ToolStripMenuItem, Me.Timer30ToolStripMenuItem, Me.Timer35ToolStripMenuItem, Me.Timer40ToolStripMenuItem, Me.Timer45ToolStripMenuItem, Me.Timer50ToolStripMenuItem, Me.Timer60ToolStripMenuItem, Me.Timer70ToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.TimerToolStripMenuItem.Text = "Timer"
        '
        'Timer5ToolStripMenuItem
        '
        Me.Timer5ToolStripMenuItem.CheckOnClick = True
        Me.Timer5ToolStripMenuItem.Name = "Timer5ToolStripMenuItem"
        Me.Timer5ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer5ToolStripMenuItem.Text = "Timer 5"
        '
        'Timer10ToolStripMenuItem
        '
        Me.Timer10ToolStripMenuItem.CheckOnClick = True
        Me.Timer10ToolStripMenuItem.Name = "Timer10ToolStripMenuItem"
        Me.Timer10ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer10ToolStripMenuItem.Text = "Timer 10"
        '
        'Timer15ToolStripMenuItem
        '
        Me.Timer15ToolStripMenuItem.CheckOnClick = True
        Me.Timer15ToolStripMenuItem.Name = "Timer15ToolStripMenuItem"
        Me.Timer15ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer15ToolStripMenuItem.Text = "Timer 15"
        '
        'Timer20ToolStripMenuItem
        '
        Me.Timer20ToolStripMenuItem.CheckOnClick = True
        Me.Timer20ToolStripMenuItem.Name = "Timer20ToolStripMenuItem"
        Me.Timer20ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer20ToolStripMenuItem.Text = "Timer 20"
        '
        'Timer25ToolStripMenuItem
        '
        Me.Timer25ToolStripMenuItem.CheckOnClick = True
        Me.Timer25ToolStripMenuItem.Name = "Timer25ToolStripMenuItem"
        Me.Timer25ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer25ToolStripMenuItem.Text = "Timer 25"
        '
        'Timer30ToolStripMenuItem
        '
        Me.Timer30ToolStripMenuItem.CheckOnClick = True
        Me.Timer30ToolStripMenuItem.Name = "Timer30ToolStripMenuItem"
        Me.Timer30ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer30ToolStripMenuItem.Text = "Timer 30"
        '
        'Timer35ToolStripMenuItem
        '
        Me.Timer35ToolStripMenuItem.CheckOnClick = True
        Me.Timer35ToolStripMenuItem.Name = "Timer35ToolStripMenuItem"
        Me.Timer35ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer35ToolStripMenuItem.Text = "Timer 35"
        '
        'Timer40ToolStripMenuItem
        '
        Me.Timer40ToolStripMenuItem.CheckOnClick = True
        Me.Timer40ToolStripMenuItem.Name = "Timer40ToolStripMenuItem"
        Me.Timer40ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer40ToolStripMenuItem.Text = "Timer 40"
        '
        'Timer45ToolStripMenuItem
        '
        Me.Timer45ToolStripMenuItem.CheckOnClick = True
        Me.Timer45ToolStripMenuItem.Name = "Timer45ToolStripMenuItem"
        Me.Timer45ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer45ToolStripMenuItem.Text = "Timer 45"
        '
        'Timer50ToolStripMenuItem
        '
        Me.Timer50ToolStripMenuItem.CheckOnClick = True
        Me.Timer50ToolStripMenuItem.Name = "Timer50ToolStripMenuItem"
        Me.Timer50ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer50ToolStripMenuItem.Text = "Timer 50"
        '
        'Timer60ToolStripMenuItem
        '
        Me.Timer60ToolStripMenuItem.CheckOnClick = True
        Me.Timer60ToolStripMenuItem.Name = "Timer60ToolStripMenuItem"
        Me.Timer60ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer60ToolStripMenuItem.Text = "Timer 60"
        '
        'Timer70ToolStripMenuItem
        '
        Me.Timer70ToolStripMenuItem.CheckOnClick = True
        Me.Timer70ToolStripMenuItem.Name = "Timer70ToolStripMenuItem"
        Me.Timer70ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.Timer70ToolStripMenuItem.Text = "Timer 70"
        '
        'PlayerToolStripMenuItem
        '
        Me.PlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuuToolStripMenuItem, Me.JikiSelectToolStripMenuItem, Me.AutoPlayToolStripMenuItem, Me.RePlayToolStripMenuItem})
        Me.PlayerToolStripMenuItem.Name = "PlayerToolStripMenuItem"
        Me.PlayerToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PlayerToolStripMenuItem.Text = "Player"
        '
        'JikiSuuToolStripMenuItem
        '
        Me.JikiSuuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuu1ToolStripMenuItem, Me.JikiSuu2ToolStripMenuItem, Me.JikiSuu3ToolStripMenuItem, Me.JikiSuu4ToolStripMenuItem, Me.JikiSuu5ToolStripMenuItem, Me.JikiSuu6ToolStripMenuItem, Me.JikiSuu7ToolStripMenuItem, Me.JikiSuu8ToolStripMenuItem, Me.JikiSuu9ToolStripMenuItem, Me.JikiSuu10ToolStripMenuItem, Me.JikiSuu100ToolStripMenuItem, Me.JikiSuu500ToolStripMenuItem, Me.JikiSuu1000ToolStripMenuItem, Me.JikiSuu50000ToolStripMenuItem})
        Me.JikiSuuToolStripMenuItem.Name = "JikiSuuToolStripMenuItem"
        Me.JikiSuuToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.JikiSuuToolStripMenuItem.Text = "Jiki Suu"
        '
        'JikiSuu1ToolStripMenuItem
        '
        Me.JikiSuu1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1ToolStripMenuItem.Name = "JikiSuu1ToolStripMenuItem"
        Me.JikiSuu1ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu1ToolStripMenuItem.Text = "Jiki Suu 1"
        '
        'JikiSuu2ToolStripMenuItem
        '
        Me.JikiSuu2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu2ToolStripMenuItem.Name = "JikiSuu2ToolStripMenuItem"
        Me.JikiSuu2ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu2ToolStripMenuItem.Text = "Jiki Suu 2"
        '
        'JikiSuu3ToolStripMenuItem
        '
        Me.JikiSuu3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu3ToolStripMenuItem.Name = "JikiSuu3ToolStripMenuItem"
        Me.JikiSuu3ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu3ToolStripMenuItem.Text = "Jiki Suu 3"
        '
        'JikiSuu4ToolStripMenuItem
        '
        Me.JikiSuu4ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu4ToolStripMenuItem.Name = "JikiSuu4ToolStripMenuItem"
        Me.JikiSuu4ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu4ToolStripMenuItem.Text = "Jiki Suu 4"
        '
        'JikiSuu5ToolStripMenuItem
        '
        Me.JikiSuu5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5ToolStripMenuItem.Name = "JikiSuu5ToolStripMenuItem"
        Me.JikiSuu5ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu5ToolStripMenuItem.Text = "Jiki Suu 5"
        '
        'JikiSuu6ToolStripMenuItem
        '
        Me.JikiSuu6ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu6ToolStripMenuItem.Name = "JikiSuu6ToolStripMenuItem"
        Me.JikiSuu6ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu6ToolStripMenuItem.Text = "Jiki Suu 6"
        '
        'JikiSuu7ToolStripMenuItem
        '
        Me.JikiSuu7ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu7ToolStripMenuItem.Name = "JikiSuu7ToolStripMenuItem"
        Me.JikiSuu7ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu7ToolStripMenuItem.Text = "Jiki Suu 7"
        '
        'JikiSuu8ToolStripMenuItem
        '
        Me.JikiSuu8ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu8ToolStripMenuItem.Name = "JikiSuu8ToolStripMenuItem"
        Me.JikiSuu8ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu8ToolStripMenuItem.Text = "Jiki Suu 8"
        '
        'JikiSuu9ToolStripMenuItem
        '
        Me.JikiSuu9ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu9ToolStripMenuItem.Name = "JikiSuu9ToolStripMenuItem"
        Me.JikiSuu9ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu9ToolStripMenuItem.Text = "Jiki Suu 9"
        '
        'JikiSuu10ToolStripMenuItem
        '
        Me.JikiSuu10ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10ToolStripMenuItem.Name = "JikiSuu10ToolStripMenuItem"
        Me.JikiSuu10ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu10ToolStripMenuItem.Text = "Jiki Suu 10"
        '
        'JikiSuu100ToolStripMenuItem
        '
        Me.JikiSuu100ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu100ToolStripMenuItem.Name = "JikiSuu100ToolStripMenuItem"
        Me.JikiSuu100ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu100ToolStripMenuItem.Text = "Jiki Suu 100"
        '
        'JikiSuu500ToolStripMenuItem
        '
        Me.JikiSuu500ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu500ToolStripMenuItem.Name = "JikiSuu500ToolStripMenuItem"
        Me.JikiSuu500ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu500ToolStripMenuItem.Text = "Jiki Suu 500"
        '
        'JikiSuu1000ToolStripMenuItem
        '
        Me.JikiSuu1000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1000ToolStripMenuItem.Name = "JikiSuu1000ToolStripMenuItem"
        Me.JikiSuu1000ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu1000ToolStripMenuItem.Text = "Jiki Suu 1000"
        '
        'JikiSuu50000ToolStripMenuItem
        '
        Me.JikiSuu50000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu50000ToolStripMenuItem.Name = "JikiSuu50000ToolStripMenuItem"
        Me.JikiSuu50000ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.JikiSuu50000ToolStripMenuItem.Text = "Jiki Suu 50000"
        '
        'JikiSelectToolStripMenuItem
        '
        Me.JikiSelectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiType1ToolStripMenuItem, Me.JikiType2ToolStripMenuItem, Me.JikiType3ToolStripMenuItem})
        Me.JikiSelectToolStripMenuItem.Name = "JikiSelectToolStripMenuItem"
        Me.JikiSelectToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.JikiSelectToolStripMenuItem.Text = "Jiki Select"
        '
        'JikiType1ToolStripMenuItem
        '
        Me.JikiType1ToolStripMenuItem.CheckOnClick = True
        Me.JikiType1ToolStripMenuItem.Name = "JikiType1ToolStripMenuItem"
        Me.JikiType1ToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_55_Bakuhatuen1_1_0_MAX, 22)
        Me.JikiType1ToolStripMenuItem.Text = "Jiki Type-1"
        '
        'JikiType2ToolStripMenuItem
        '
        Me.JikiType2ToolStripMenuItem.CheckOnClick = True
        Me.JikiType2ToolStripMenuItem.Name = "JikiType2ToolStripMenuItem"
        Me.JikiType2ToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_55_Bakuhatuen1_1_0_MAX, 22)
        Me.JikiType2ToolStripMenuItem.Text = "Jiki Type-2"
        '
        'JikiType3ToolStripMenuItem
        '
        Me.JikiType3ToolStripMenuItem.CheckOnClick = True
        Me.JikiType3ToolStripMenuItem.Name = "JikiType3ToolStripMenuItem"
        Me.JikiType3ToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_55_Bakuhatuen1_1_0_MAX, 22)
        Me.JikiType3ToolStripMenuItem.Text = "Jiki Type-3"
        '
        'AutoPlayToolStripMenuItem
        '
        Me.AutoPlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoPlayOffToolStripMenuItem, Me.AutoPlay1ToolStripMenuItem, Me.AutoPlay2ToolStripMenuItem, Me.AutoPlay3ToolStripMenuItem})
        Me.AutoPlayToolStripMenuItem.Name = "AutoPlayToolStripMenuItem"
        Me.AutoPlayToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.AutoPlayToolStripMenuItem.Text = "Auto Play"
        '
        'AutoPlayOffToolStripMenuItem
        '
        Me.AutoPlayOffToolStripMenuItem.CheckOnClick = True
        Me.AutoPlayOffToolStripMenuItem.Name = "AutoPlayOffToolStripMenuItem"
        Me.AutoPlayOffToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.AutoPlayOffToolStripMenuItem.Text = "Auto Play Off"
        '
        'AutoPlay1ToolStripMenuItem
        '
        Me.AutoPlay1ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay1ToolStripMenuItem.Name = "AutoPlay1ToolStripMenuItem"
        Me.AutoPlay1ToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.AutoPlay1ToolStripMenuItem.Text = "Auto Play 1"
        '
        'AutoPlay2ToolStripMenuItem
        '
        Me.AutoPlay2ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay2ToolStripMenuItem.Name = "AutoPlay2ToolStripMenuItem"
        Me.AutoPlay2ToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.AutoPlay2ToolStripMenuItem.Text = "Auto Play 2"
        '
        'AutoPlay3ToolStripMenuItem
        '
        Me.AutoPlay3ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay3ToolStripMenuItem.Name = "AutoPlay3ToolStripMenuItem"
        Me.AutoPlay3ToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.AutoPlay3ToolStripMenuItem.Text = "Auto Play 3"
        '
        'RePlayToolStripMenuItem
        '
        Me.RePlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RePlayMemoryToolStripMenuItem, Me.RePlayStartToolStripMenuItem})
        Me.RePlayToolStripMenuItem.Name = "RePlayToolStripMenuItem"
        Me.RePlayToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.RePlayToolStripMenuItem.Text = "RePlay"
        '
        'RePlayMemoryToolStripMenuItem
        '
        Me.RePlayMemoryToolStripMenuItem.CheckOnClick = True
        Me.RePlayMemoryToolStripMenuItem.Name = "RePlayMemoryToolStripMenuItem"
        Me.RePlayMemoryToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.RePlayMemoryToolStripMenuItem.Text = "RePlay Memory"
        '
        'RePlayStartToolStripMenuItem
        '
        Me.RePlayStartToolStripMenuItem.CheckOnClick = True
        Me.RePlayStartToolStripMenuItem.Name = "RePlayStartToolStripMenuItem"
        Me.RePlayStartToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.RePlayStartToolStripMenuItem.Text = "RePlay Start"
        '
        'OptionToolStripMenuItem
        '
        Me.OptionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BgmToolStripMenuItem, Me.GageToolStripMenuItem, Me.DToolStripMenuItem, Me.BlendToolStripMenuItem, Me.FilterToolStripMenuItem, Me.ScoreToolStripMenuItem, Me.StopToolStripMenuItem})
        Me.OptionToolStripMenuItem.Name = "OptionToolStripMenuItem"
        Me.OptionToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OptionToolStripMenuItem.Text = "Option"
        '
        'BgmToolStripMenuItem
        '
        Me.BgmToolStripMenuItem.CheckOnClick = True
        Me.BgmToolStripMenuItem.Name = "BgmToolStripMenuItem"
        Me.BgmToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.BgmToolStripMenuItem.Text = "Bgm"
        '
        'GageToolStripMenuItem
        '
        Me.GageToolStripMenuItem.CheckOnClick = True
        Me.GageToolStripMenuItem.Name = "GageToolStripMenuItem"
        Me.GageToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.GageToolStripMenuItem.Text = "Gage"
        '
        'DToolStripMenuItem
        '
        Me.DToolStripMenuItem.CheckOnClick = True
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.DToolStripMenuItem.Text = "2.1d"
        '
        'BlendToolStripMenuItem
        '
        Me.BlendToolStripMenuItem.CheckOnClick = True
        Me.BlendToolStripMenuItem.Name = "BlendToolStripMenuItem"
        Me.BlendToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.BlendToolStripMenuItem.Text = "Blend"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.CheckOnClick = True
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.FilterToolStripMenuItem.Text = "Filter"
        '
        'ScoreToolStripMenuItem
        '
        Me.ScoreToolStripMenuItem.CheckOnClick = True
        Me.ScoreToolStripMenuItem.Name = "ScoreToolStripMenuItem"
        Me.ScoreToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.ScoreToolStripMenuItem.Text = "Score"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.CheckOnClick = True
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'ShotToolStripMenuItem
        '
        Me.ShotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShotNo1ToolStripMenuItem, Me.ShotNo2ToolStripMenuItem, Me.ShotNo3ToolStripMenuItem, Me.ShotNo4ToolStripMenuItem, Me.ShotNo5ToolStripMenuItem, Me.ShotNo6ToolStripMenuItem, Me.ShotNo7ToolStripMenuItem, Me.ShotNo8ToolStripMenuItem, Me.ShotNo9ToolStripMenuItem, Me.ShotNo10ToolStripMenuItem, Me.ShotNo11ToolStripMenuItem, Me.ShotNo12ToolStripMenuItem})
        Me.ShotToolStripMenuItem.Name = "ShotToolStripMenuItem"
        Me.ShotToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ShotToolStripMenuItem.Text = "Shot"
        '
        'ShotNo1ToolStripMenuItem
        '
        Me.ShotNo1ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo1ToolStripMenuItem.Name = "ShotNo1ToolStripMenuItem"
        Me.ShotNo1ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo1ToolStripMenuItem.Text = "Shot No 1"
        '
        'ShotNo2ToolStripMenuItem
        '
        Me.ShotNo2ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo2ToolStripMenuItem.Name = "ShotNo2ToolStripMenuItem"
        Me.ShotNo2ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo2ToolStripMenuItem.Text = "Shot No 2"
        '
        'ShotNo3ToolStripMenuItem
        '
        Me.ShotNo3ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo3ToolStripMenuItem.Name = "ShotNo3ToolStripMenuItem"
        Me.ShotNo3ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo3ToolStripMenuItem.Text = "Shot No 3"
        '
        'ShotNo4ToolStripMenuItem
        '
        Me.ShotNo4ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo4ToolStripMenuItem.Name = "ShotNo4ToolStripMenuItem"
        Me.ShotNo4ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo4ToolStripMenuItem.Text = "Shot No 4"
        '
        'ShotNo5ToolStripMenuItem
        '
        Me.ShotNo5ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo5ToolStripMenuItem.Name = "ShotNo5ToolStripMenuItem"
        Me.ShotNo5ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo5ToolStripMenuItem.Text = "Shot No 5"
        '
        'ShotNo6ToolStripMenuItem
        '
        Me.ShotNo6ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo6ToolStripMenuItem.Name = "ShotNo6ToolStripMenuItem"
        Me.ShotNo6ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo6ToolStripMenuItem.Text = "Shot No 6"
        '
        'ShotNo7ToolStripMenuItem
        '
        Me.ShotNo7ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo7ToolStripMenuItem.Name = "ShotNo7ToolStripMenuItem"
        Me.ShotNo7ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo7ToolStripMenuItem.Text = "Shot No 7"
        '
        'ShotNo8ToolStripMenuItem
        '
        Me.ShotNo8ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo8ToolStripMenuItem.Name = "ShotNo8ToolStripMenuItem"
        Me.ShotNo8ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo8ToolStripMenuItem.Text = "Shot No 8"
        '
        'ShotNo9ToolStripMenuItem
        '
        Me.ShotNo9ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo9ToolStripMenuItem.Name = "ShotNo9ToolStripMenuItem"
        Me.ShotNo9ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo9ToolStripMenuItem.Text = "Shot No 9"
        '
        'ShotNo10ToolStripMenuItem
        '
        Me.ShotNo10ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo10ToolStripMenuItem.Name = "ShotNo10ToolStripMenuItem"
        Me.ShotNo10ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo10ToolStripMenuItem.Text = "Shot No 10"
        '
        'ShotNo11ToolStripMenuItem
        '
        Me.ShotNo11ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo11ToolStripMenuItem.Name = "ShotNo11ToolStripMenuItem"
        Me.ShotNo11ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo11ToolStripMenuItem.Text = "Shot No 11"
        '
        'ShotNo12ToolStripMenuItem
        '
        Me.ShotNo12ToolStripMenuItem.CheckOnClick = True
        Me.ShotNo12ToolStripMenuItem.Name = "ShotNo12ToolStripMenuItem"
        Me.ShotNo12ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ShotNo12ToolStripMenuItem.Text = "Shot No 12"
        '
        'PlayStyleToolStripMenuItem
        '
        Me.PlayStyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LockMarkToolStripMenuItem, Me.LockLaserToolStripMenuItem, Me.SpeedUpToolStripMenuItem, Me.MutekiModeToolStripMenuItem, Me.BladeCircleToolStripMenuItem, Me.MousePlayToolStripMenuItem})
        Me.PlayStyleToolStripMenuItem.Name = "PlayStyleToolStripMenuItem"
        Me.PlayStyleToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.PlayStyleToolStripMenuItem.Text = "PlayStyle"
        '
        'LockMarkToolStripMenuItem
        '
        Me.LockMarkToolStripMenuItem.CheckOnClick = True
        Me.LockMarkToolStripMenuItem.Name = "LockMarkToolStripMenuItem"
        Me.LockMarkToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LockMarkToolStripMenuItem.Text = "Lock Mark"
        '
        'LockLaserToolStripMenuItem
        '
        Me.LockLaserToolStripMenuItem.CheckOnClick = True
        Me.LockLaserToolStripMenuItem.Name = "LockLaserToolStripMenuItem"
        Me.LockLaserToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LockLaserToolStripMenuItem.Text = "Lock Laser"
        '
        'SpeedUpToolStripMenuItem
        '
        Me.SpeedUpToolStripMenuItem.CheckOnClick = True
        Me.SpeedUpToolStripMenuItem.Name = "SpeedUpToolStripMenuItem"
        Me.SpeedUpToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SpeedUpToolStripMenuItem.Text = "Speed Up"
        '
        'MutekiModeToolStripMenuItem
        '
        Me.MutekiModeToolStripMenuItem.CheckOnClick = True
        Me.MutekiModeToolStripMenuItem.Name = "MutekiModeToolStripMenuItem"
        Me.MutekiModeToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.MutekiModeToolStripMenuItem.Text = "Muteki Mode"
        '
        'BladeCircleToolStripMenuItem
        '
        Me.BladeCircleToolStripMenuItem.CheckOnClick = True
        Me.BladeCircleToolStripMenuItem.Name = "BladeCircleToolStripMenuItem"
        Me.BladeCircleToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.BladeCircleToolStripMenuItem.Text = "Blade Circle"
        '
        'MousePlayToolStripMenuItem
        '
        Me.MousePlayToolStripMenuItem.CheckOnClick = True
        Me.MousePlayToolStripMenuItem.Name = "MousePlayToolStripMenuItem"
        Me.MousePlayToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.MousePlayToolStripMenuItem.Text = "Mouse Play"
        '
        'LevelToolStripMenuItem
        '
        Me.LevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameLevelToolStripMenuItem})
        Me.LevelToolStripMenuItem.Name = "LevelToolStripMenuItem"
        Me.LevelToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.LevelToolStripMenuItem.Text = "Level"
        '
        'GameLevelToolStripMenuItem
        '
        Me.GameLevelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VeryEasyToolStripMenuItem, Me.EasyToolStripMenuItem, Me.NormalToolStripMenuItem, Me.HardToolStripMenuItem, Me.VeryHardToolStripMenuItem})
        Me.GameLevelToolStripMenuItem.Name = "GameLevelToolStripMenuItem"
        Me.GameLevelToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.GameLevelToolStripMenuItem.Text = "Game Level"
        '
        'VeryEasyToolStripMenuItem
        '
        Me.VeryEasyToolStripMenuItem.CheckOnClick = True
        Me.VeryEasyToolStripMenuItem.Name = "VeryEasyToolStripMenuItem"
        Me.VeryEasyToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.VeryEasyToolStripMenuItem.Text = "Very Easy"
        '
        'EasyToolStripMenuItem
        '
        Me.EasyToolStripMenuItem.CheckOnClick = True
        Me.EasyToolStripMenuItem.Name = "EasyToolStripMenuItem"
        Me.EasyToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.EasyToolStripMenuItem.Text = "Easy"
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.CheckOnClick = True
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.NormalToolStripMenuItem.Text = "Normal"
        '
        'HardToolStripMenuItem
        '
        Me.HardToolStripMenuItem.CheckOnClick = True
        Me.HardToolStripMenuItem.Name = "HardToolStripMenuItem"
        Me.HardToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.HardToolStripMenuItem.Text = "Hard"
        '
        'VeryHardToolStripMenuItem
        '
        Me.VeryHardToolStripMenuItem.CheckOnClick = True
        Me.VeryHardToolStripMenuItem.Name = "VeryHardToolStripMenuItem"
        Me.VeryHardToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.VeryHardToolStripMenuItem.Text = "Very Hard"
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleOnToolStripMenuItem, Me.TitleOffToolStripMenuItem})
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        Me.FormToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.FormToolStripMenuItem.Text = "Form"
        '
        'TitleOnToolStripMenuItem
        '
        Me.TitleOnToolStripMenuItem.CheckOnClick = True
        Me.TitleOnToolStripMenuItem.Name = "TitleOnToolStripMenuItem"
        Me.TitleOnToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.TitleOnToolStripMenuItem.Text = "Title On"
        '
        'TitleOffToolStripMenuItem
        '
        Me.TitleOffToolStripMenuItem.CheckOnClick = True
        Me.TitleOffToolStripMenuItem.Name = "TitleOffToolStripMenuItem"
        Me.TitleOffToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.TitleOffToolStripMenuItem.Text = "Title Off"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'VersionToolStripMenuItem
        '
        Me.VersionToolStripMenuItem.Name = "VersionToolStripMenuItem"
        Me.VersionToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.VersionToolStripMenuItem.Text = "Version"
        '
        'picEne5_1_1_Bkf5_1_1
        '
        Me.picEne5_1_1_Bkf5_1_1.Location = New System.Drawing.Point(74, 189)
        Me.picEne5_1_1_Bkf5_1_1.Name = "picEne5_1_1_Bkf5_1_1"
        Me.picEne5_1_1_Bkf5_1_1.Size = New System.Drawing.Size(17, 14)
        Me.picEne5_1_1_Bkf5_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne5_1_1_Bkf5_1_1.TabIndex = 187
        Me.picEne5_1_1_Bkf5_1_1.TabStop = False
        Me.picEne5_1_1_Bkf5_1_1.Visible = False
        '
        'picEne6_1_0_Bkf6_1_0
        '
        Me.picEne6_1_0_Bkf6_1_0.Location = New System.Drawing.Point(97, 189)
        Me.picEne6_1_0_Bkf6_1_0.Name = "picEne6_1_0_Bkf6_1_0"
        Me.picEne6_1_0_Bkf6_1_0.Size = New System.Drawing.Size(17, 14)
        Me.picEne6_1_0_Bkf6_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne6_1_0_Bkf6_1_0.TabIndex = 188
        Me.picEne6_1_0_Bkf6_1_0.TabStop = False
        Me.picEne6_1_0_Bkf6_1_0.Visible = False
        '
        'picEne7_1_2_Bkf7_1_2
        '
        Me.picEne7_1_2_Bkf7_1_2.Location = New System.Drawing.Point(120, 189)
        Me.picEne7_1_2_Bkf7_1_2.Name = "picEne7_1_2_Bkf7_1_2"
        Me.picEne7_1_2_Bkf7_1_2.Size = New System.Drawing.Size(18, 14)
        Me.picEne7_1_2_Bkf7_1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEne7_1_2_Bkf7_1_2.TabIndex = 189
        Me.picEne7_1_2_Bkf7_1_2.TabStop = False
        Me.picEne7_1_2_Bkf7_1_2.Visible = False
        '
        'picStageNo1_1
        '
        Me.picStageNo1_1.Location = New System.Drawing.Point(144, 189)
        Me.picStageNo1_1.Name = "picStageNo1_1"
        Me.picStageNo1_1.Size = New System.Drawing.Size(18, 14)
        Me.picStageNo1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStageNo1_1.TabIndex = 190
        Me.picStageNo1_1.TabStop = False
        Me.picStageNo1_1.Visible = False
        '
        'picStartText1_0
        '
        Me.picStartText1_0.Location = New System.Drawing.Point(168, 189)
        Me.picStartText1_0.Name = "picStartText1_0"
        Me.picStartText1_0.Size = New System.Drawing.Size(17, 14)
        Me.picStartText1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStartText1_0.TabIndex = 191
        Me.picStartText1_0.TabStop = False
        Me.picStartText1_0.Visible = False
        '
        'picStartText1_1
        '
        Me.picStartText1_1.Location = New System.Drawing.Point(191, 189)
        Me.picStartText1_1.Name = "picStartText1_1"
        Me.picStartText1_1.Size = New System.Drawing.Size(17, 14)
        Me.picStartText1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStartText1_1.TabIndex = 192
        Me.picStartText1_1.TabStop = False
        Me.picStartText1_1.Visible = False
        '
        'picTitle00
        '
        Me.picTitle00.Location = New System.Drawing.Point(214, 189)
        Me.picTitle00.Name = "picTitle00"
        Me.picTitle00.Size = New System.Drawing.Size(17, 14)
        Me.picTitle00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle00.TabIndex = 193
        Me.picTitle00.TabStop = False
        Me.picTitle00.Visible = False
        '
        'picJbk1_1_0_Bkf1_0_0
        '
        Me.picJbk1_1_0_Bkf1_0_0.Location = New System.Drawing.Point(237, 189)
        Me.picJbk1_1_0_Bkf1_0_0.Name = "picJbk1_1_0_Bkf1_0_0"
        Me.picJbk1_1_0_Bkf1_0_0.Size = New System.Drawing.Size(17, 14)
        Me.picJbk1_1_0_Bkf1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picJbk1_1_0_Bkf1_0_0.TabIndex = 194
        Me.picJbk1_1_0_Bkf1_0_0.TabStop = False
        Me.picJbk1_1_0_Bkf1_0_0.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 701)
        Me.Controls.Add(Me.picJbk1_1_0_Bkf1_0_0)
        Me.Controls.Add(Me.picTitle00)
        Me.Controls.Add(Me.picStartText1_1)
        Me.Controls.Add(Me.picStartText1_0)
        Me.Controls.Add(Me.picStageNo1_1)
        Me.Controls.Add(Me.picEne7_1_2_Bkf7_1_2)
        Me.Controls.Add(Me.picEne6_1_0_Bkf6_1_0)
        Me.Controls.Add(Me.picEne5_1_1_Bkf5_1_1)
        Me.Controls.Add(Me.picEne4_1_5_Bkf4_1_5)
        Me.Controls.Add(Me.picEne3_1_0_Bkf3_1_0)
        Me.Controls.Add(Me.picEne2_1_0_Bkf2_1_0)
        Me.Controls.Add(Me.picEne1_1_1_Bkf1_1_1)
        Me.Controls.Add(Me.picLaser4_0_2)
        Me.Controls.Add(Me.picLaser4_0_1)
        Me.Controls.Add(Me.picLaser3_0_2)
        Me.Controls.Add(Me.picLaser3_0_1)
        Me.Controls.Add(Me.picLaser2_0_2)
        Me.Controls.Add(Me.picLaser2_0_1)
        Me.Controls.Add(Me.picLaser4_0_0)
        Me.Controls.Add(Me.picLaser3_0_0)
        Me.Controls.Add(Me.picLaser2_0_0)
        Me.Controls.Add(Me.picMyshot1ygmb)
        Me.Controls.Add(Me.picMyshot1ygp)
        Me.Controls.Add(Me.picComplete1_1)
        Me.Controls.Add(Me.picKirokuHyou1_1)
        Me.Controls.Add(Me.picKiroku1_1)
        Me.Controls.Add(Me.picRanking1_1)
        Me.Controls.Add(Me.picScore1_1)
        Me.Controls.Add(Me.picEnd1_1)
        Me.Controls.Add(Me.picCd_Im_0_4)
        Me.Controls.Add(Me.picCd_Im_0_3)
        Me.Controls.Add(Me.picCd_Im_0_2)
        Me.Controls.Add(Me.picCd_Im_0_1)
        Me.Controls.Add(Me.picLayerImage1_1)
        Me.Controls.Add(Me.picBack0_0_0_Txt0_0_0)
        Me.Controls.Add(Me.picStaff1_1)
        Me.Controls.Add(Me.picLockPn3_1)
        Me.Controls.Add(Me.picLockPn2_1)
        Me.Controls.Add(Me.picLockPn1_1)
        Me.Controls.Add(Me.picLockMk1_3)
        Me.Controls.Add(Me.picLockMk1_2)
        Me.Controls.Add(Me.picLockMk1_1)
        Me.Controls.Add(Me.picJ_L_1_3)
        Me.Controls.Add(Me.picJ_L_1_2)
        Me.Controls.Add(Me.picJ_L_1_1)
        Me.Controls.Add(Me.picNext1_1)
        Me.Controls.Add(Me.picClear1_1)
        Me.Controls.Add(Me.picStart1_1)
        Me.Controls.Add(Me.picWarning1_1)
        Me.Controls.Add(Me.picJiki1_3_Kou1_1_1)
        Me.Controls.Add(Me.picJiki1_2_Kou1_1_1)
        Me.Controls.Add(Me.picJiki1_1_Kou1_1_1)
        Me.Controls.Add(Me.picZ_Val_09)
        Me.Controls.Add(Me.picZ_Val_08)
        Me.Controls.Add(Me.picZ_Val_07)
        Me.Controls.Add(Me.picZ_Val_06)
        Me.Controls.Add(Me.picZ_Val_05)
        Me.Controls.Add(Me.picZ_Val_04)
        Me.Controls.Add(Me.picZ_Val_03)
        Me.Controls.Add(Me.picZ_Val_02)
        Me.Controls.Add(Me.picZ_Val_01)
        Me.Controls.Add(Me.picItem1_1)
        Me.Controls.Add(Me.picItem1_0)
        Me.Controls.Add(Me.picLaser1_0_2)
        Me.Controls.Add(Me.picLaser1_0_1)
        Me.Controls.Add(Me.picLaser1_0_0)
        Me.Controls.Add(Me.picLaser0_0_3)
        Me.Controls.Add(Me.picLaser0_0_2)
        Me.Controls.Add(Me.picLaser0_0_1)
        Me.Controls.Add(Me.picLaser0_0_0)
        Me.Controls.Add(Me.picJiki1_1Shot1_10)
        Me.Controls.Add(Me.picJiki1_1Shot1_9)
        Me.Controls.Add(Me.picJiki1_1Shot1_8)
        Me.Controls.Add(Me.picJiki1_1Shot1_7)
        Me.Controls.Add(Me.picJbk1_1_6)
        Me.Controls.Add(Me.picJbk1_1_5)
        Me.Controls.Add(Me.picJbk1_1_4)
        Me.Controls.Add(Me.picJbk1_1_3)
        Me.Controls.Add(Me.picJbk1_1_2)
        Me.Controls.Add(Me.picJbk1_1_1)
        Me.Controls.Add(Me.picJbk1_1_0)
        Me.Controls.Add(Me.picEne7_1_6)
        Me.Controls.Add(Me.picEne7_1_5)
        Me.Controls.Add(Me.picEne7_1_4)
        Me.Controls.Add(Me.picEne7_1_3)
        Me.Controls.Add(Me.picEne7_1_2)
        Me.Controls.Add(Me.picEne7_1_1)
        Me.Controls.Add(Me.picEne7_1_0)
        Me.Controls.Add(Me.picEne6_1_6)
        Me.Controls.Add(Me.picEne6_1_5)
        Me.Controls.Add(Me.picEne6_1_4)
        Me.Controls.Add(Me.picEne6_1_3)
        Me.Controls.Add(Me.picEne6_1_2)
        Me.Controls.Add(Me.picEne6_1_1)
        Me.Controls.Add(Me.picEne6_1_0)
        Me.Controls.Add(Me.picEne5_1_7)
        Me.Controls.Add(Me.picEne5_1_8)
        Me.Controls.Add(Me.picEne5_1_6)
        Me.Controls.Add(Me.picEne5_1_5)
        Me.Controls.Add(Me.picEne5_1_3)
        Me.Controls.Add(Me.picEne5_1_4)
        Me.Controls.Add(Me.picEne5_1_2)
        Me.Controls.Add(Me.picEne5_1_1)
        Me.Controls.Add(Me.picEne5_1_0)
        Me.Controls.Add(Me.picEne4_1_12)
        Me.Controls.Add(Me.picEne4_1_11)
        Me.Controls.Add(Me.picEne4_1_10)
        Me.Controls.Add(Me.picEne4_1_9)
        Me.Controls.Add(Me.picEne4_1_8)
        Me.Controls.Add(Me.picEne4_1_7)
        Me.Controls.Add(Me.picEne4_1_6)
        Me.Controls.Add(Me.picEne4_1_5)
        Me.Controls.Add(Me.picEne4_1_4)
        Me.Controls.Add(Me.picEne4_1_3)
        Me.Controls.Add(Me.picEne4_1_2)
        Me.Controls.Add(Me.picEne4_1_1)
        Me.Controls.Add(Me.picEne4_1_0)
        Me.Controls.Add(Me.picBack0_0_02)
        Me.Controls.Add(Me.picEne3_1_6)
        Me.Controls.Add(Me.picEne3_1_5)
        Me.Controls.Add(Me.picEne3_1_4)
        Me.Controls.Add(Me.picEne3_1_3)
        Me.Controls.Add(Me.picEne3_1_2)
        Me.Controls.Add(Me.picEne3_1_1)
        Me.Controls.Add(Me.picEne3_1_0)
        Me.Controls.Add(Me.picEne2_1_5)
        Me.Controls.Add(Me.picEne2_1_4)
        Me.Controls.Add(Me.picEne2_1_3)
        Me.Controls.Add(Me.picEne2_1_2)
        Me.Controls.Add(Me.picEne2_1_1)
        Me.Controls.Add(Me.picEne2_1_0)
        Me.Controls.Add(Me.picBack0_0_01)
        Me.Controls.Add(Me.picBack0_0_1_0)
        Me.Controls.Add(Me.picBack0_0_00)
        Me.Controls.Add(Me.picEne1_1_4)
        Me.Controls.Add(Me.picEne1_1_3)
        Me.Controls.Add(Me.picEne1_1_2)
        Me.Controls.Add(Me.picEne1_1_1)
        Me.Controls.Add(Me.picEne1_1_0)
        Me.Controls.Add(Me.picBack0_1_0_Obj0_3_2)
        Me.Controls.Add(Me.picBack0_1_0_Obj0_3_1)
        Me.Controls.Add(Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2)
        Me.Controls.Add(Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1)
        Me.Controls.Add(Me.picBack0_1_0_Obj0_2_2_Hou0_1)
        Me.Controls.Add(Me.picBack0_1_0_Obj0_2_2)
        Me.Controls.Add(Me.picBack0_1_0_Obj0_2_1)
        Me.Controls.Add(Me.picJikiSelect01_03)
        Me.Controls.Add(Me.picJikiSelect01_02)
        Me.Controls.Add(Me.picJikiSelect01_01)
        Me.Controls.Add(Me.picBack0_0_7)
        Me.Controls.Add(Me.picBack0_0_6)
        Me.Controls.Add(Me.picBack0_0_5)
        Me.Controls.Add(Me.picBack0_0_3)
        Me.Controls.Add(Me.picBack0_0_4)
        Me.Controls.Add(Me.picBack0_0_2)
        Me.Controls.Add(Me.picTeki1_0_13)
        Me.Controls.Add(Me.picTeki1_0_12)
        Me.Controls.Add(Me.picTeki1_0_11)
        Me.Controls.Add(Me.picTeki1_0_10)
        Me.Controls.Add(Me.picTeki1_0_9)
        Me.Controls.Add(Me.picTeki1_0_8)
        Me.Controls.Add(Me.picTeki1_0_7)
        Me.Controls.Add(Me.picTeki1_0_6)
        Me.Controls.Add(Me.picTeki1_0_5)
        Me.Controls.Add(Me.picTeki1_0_4)
        Me.Controls.Add(Me.picTeki1_0_3)
        Me.Controls.Add(Me.picTeki1_0_2)
        Me.Controls.Add(Me.picTeki1_0_1)
        Me.Controls.Add(Me.picJiki1_1Shot1_1)
        Me.Controls.Add(Me.picJiki1_1Shot1_6)
        Me.Controls.Add(Me.picJiki1_1Shot1_5)
        Me.Controls.Add(Me.picJiki1_1Shot1_4)
        Me.Controls.Add(Me.picJiki1_1Shot1_3)
        Me.Controls.Add(Me.picJiki1_1Shot1_2)
        Me.Controls.Add(Me.picZbak5bb)
        Me.Controls.Add(Me.picZbak5b)
        Me.Controls.Add(Me.picMyshot1ygr_s)
        Me.Controls.Add(Me.picMyshot1ygr)
        Me.Controls.Add(Me.picMyshot1ygg_l)
        Me.Controls.Add(Me.picMyshot1ygg)
        Me.Controls.Add(Me.picMyshot1ygb)
        Me.Controls.Add(Me.picMyshot1ygy)
        Me.Controls.Add(Me.picMyshot1yg)
        Me.Controls.Add(Me.picJiki1_3)
        Me.Controls.Add(Me.picJiki1_2)
        Me.Controls.Add(Me.picJiki1_1)
        Me.Controls.Add(Me.picBack0_0_1)
        Me.Controls.Add(Me.picBack2_0_0)
        Me.Controls.Add(Me.picBack3_0_0)
        Me.Controls.Add(Me.picBack1_0_0)
        Me.Controls.Add(Me.picBack0_0_0)
        Me.Controls.Add(Me.picTitle02)
        Me.Controls.Add(Me.picTitle01)
        Me.Controls.Add(Me.picOnScreen2)
        Me.Controls.Add(Me.PicOnScreen1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FLIGHT FIGHTERS SF RETRO SHOOTING GAME APPLY VB 2022 SAMPLE STUDIO PLAYLAND"
        CType(Me.PicOnScreen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOnScreen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack3_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack2_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1yg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygg_l, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygr_s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZbak5b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZbak5bb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeki1_0_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJikiSelect01_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJikiSelect01_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJikiSelect01_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0_Obj0_2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0_Obj0_2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0_Obj0_2_2_Hou0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0_Obj0_2_2_Hou0_1_V0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0_Obj0_3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_1_0_Obj0_3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne2_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne2_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne2_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne2_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne2_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne2_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne5_1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1Shot1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser0_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser0_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser0_0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser1_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser1_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser1_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picItem1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ_Val_09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_1_Kou1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_2_Kou1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJiki1_3_Kou1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWarning1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStart1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClear1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNext1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJ_L_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJ_L_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJ_L_1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockMk1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockPn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockPn2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLockPn3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStaff1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0_0_0_Txt0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLayerImage1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCd_Im_0_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEnd1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScore1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRanking1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKiroku1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picKirokuHyou1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picComplete1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyshot1ygmb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser2_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser3_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser4_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser2_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser2_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser3_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser3_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser4_0_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLaser4_0_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne1_1_1_Bkf1_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne2_1_0_Bkf2_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne3_1_0_Bkf3_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne4_1_5_Bkf4_1_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.picEne5_1_1_Bkf5_1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne6_1_0_Bkf6_1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEne7_1_2_Bkf7_1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStageNo1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartText1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartText1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJbk1_1_0_Bkf1_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
