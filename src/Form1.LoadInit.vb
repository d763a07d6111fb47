' Sets up the game window when the program starts and changes its wallpaper later on. The load
' handler sizes and centres the form, shows it, and loads sprite, background and text images from
' the images folder into picture boxes. It then ticks the default right-click menu options and
' calls InitJiki1_1, InitData1_1 and InitRePlay_Jiki1_1 to reset player, enemy and message state,
' and only after that starts Timer1 and the looping music. The init routines park objects at
' negative coordinates and zero their counters and flags. Kabegami_Change picks a wallpaper from
' m_Back_No and disposes the image it replaced. All image and sound paths are relative, so they
' resolve against the process's current directory, not necessarily the executable's folder.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Runs once when the form first loads. The form is sized and its start position set before
    ''' Me.Show, so the window has its final size and placement when it first appears. Images are
    ''' loaded after that, while the window is already visible.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'プログラム起動時に実行される場所。フォームサイズを初期化 2008.04.11
        Me.Size = New System.Drawing.Size(566, 740)

        '画面中央に表示
        Me.StartPosition = FormStartPosition.CenterScreen
        'フォームの表示
        Me.Show()

        ' The drawing surface sits at the form's top-left corner and is B270 wide by B480 high.
        ' InitData1_1 uses the same two values to place enemies and the staff roll, so a change to
        ' the surface size needs those uses to stay in step.
        PicOnScreen1.Left = 0
        PicOnScreen1.Top = 0
        PicOnScreen1.Size = New System.Drawing.Size(B270, B480)

        ' Black fills any part of the form that the background image does not paint.
        BackColor = System.Drawing.Color.Black

        ' Image.FromFile keeps the file open until the image is disposed. Kabegami_Change disposes
        ' this first wallpaper the first time it swaps in a new one.
        BackgroundImage = System.Drawing.Image.FromFile("images/Kabegami01_01.jpg")

        '2014.02.05　▼
        picTitle00.Image = System.Drawing.Image.FromFile("images/Tate_Op_00.png")
        '2014.02.05　▲

        picStartText1_0.Image = System.Drawing.Image.FromFile("images/StartText1_0.png")
        ' Each FromFile call throws FileNotFoundException if the file is missing and
        ' OutOfMemoryException if it is not a readable image. Any such exception ends this handler
        ' at that point. Every later image, the menu defaults, the init calls, Timer1 and the
        ' music would then be skipped.
        picStartText1_1.Image = System.Drawing.Image.FromFile("images/StartText1_1.png")

        ' These title images are assigned right after the start-text images. The file names follow
        ' the Tate_Op_NN pattern, not the control names.
        picTitle01.Image = System.Drawing.Image.FromFile("images/Tate_Op_01.png")
        picTitle02.Image = System.Drawing.Image.FromFile("images/Tate_Op_02.png")

        ' Control names and file names do not follow one scheme: picBack0_0_0 loads Back0_0_0.png,
        ' but picBack0_0_1 loads Back_0_0_1.png, with an extra underscore. Check each pair by hand
        ' when adding or renaming a file.
        picBack0_0_0.Image = System.Drawing.Image.FromFile("images/Back0_0_0.png")
        picBack1_0_0.Image = System.Drawing.Image.FromFile("images/Back1_0_0.png")
        picBack2_0_0.Image = System.Drawing.Image.FromFile("images/Back2_0_0.png")

        picBack0_0_1.Image = System.Drawing.Image.FromFile("images/Back_0_0_1.png")
        picBack0_0_1_0.Image = System.Drawing.Image.FromFile("images/Back_0_0_1_0.png")
        picBack0_0_2.Image = System.Drawing.Image.FromFile("images/Back_0_0_2.png")

        picBack0_0_3.Image = System.Drawing.Image.FromFile("images/Back_0_0_3.png")
        picBack0_0_4.Image = System.Drawing.Image.FromFile("images/Back_0_0_4.png")

        picBack0_0_5.Image = System.Drawing.Image.FromFile("images/Back_0_0_5.png")
        picBack0_0_6.Image = System.Drawing.Image.FromFile("images/Back_0_0_6.png")

        picBack0_0_7.Image = System.Drawing.Image.FromFile("images/Back_0_0_7.png")

        '星くず蔓延時
        picBack0_0_00.Image = System.Drawing.Image.FromFile("images/Back0_0_00.png")
        ' Like picBack0_0_00, these load files without the extra underscore that picBack0_0_1
        ' through picBack0_0_7 use.
        picBack0_0_01.Image = System.Drawing.Image.FromFile("images/Back0_0_01.png")
        picBack0_0_02.Image = System.Drawing.Image.FromFile("images/Back0_0_02.png")

        ' Each control name here is longer than its file name. For example, picBack0_1_0_Obj0_2_1
        ' loads Bk_Obj_02_01.png, with the Obj numbers padded to two digits in the file.
        picBack0_1_0_Obj0_2_1.Image = System.Drawing.Image.FromFile("images/Bk_Obj_02_01.png")
        picBack0_1_0_Obj0_2_2.Image = System.Drawing.Image.FromFile("images/Bk_Obj_02_02.png")
        picBack0_1_0_Obj0_2_2_Hou0_1.Image = System.Drawing.Image.FromFile("images/Bk_Obj_02_02_Hou0_1.png")
        picBack0_1_0_Obj0_2_2_Hou0_1_V0_1.Image = System.Drawing.Image.FromFile("images/Bk_Obj_02_02_Hou0_1_V0_1.png")
        picBack0_1_0_Obj0_2_2_Hou0_1_V0_2.Image = System.Drawing.Image.FromFile("images/Bk_Obj_02_02_Hou0_1_V0_2.png")
        picBack0_1_0_Obj0_3_1.Image = System.Drawing.Image.FromFile("images/Bk_Obj_03_01.png")
        picBack0_1_0_Obj0_3_2.Image = System.Drawing.Image.FromFile("images/Bk_Obj_03_02.png")

        ' Three selection images and three ship images are loaded as separate controls. Each later
        ' ship-specific image also comes in a set of three, one per ship number.
        picJikiSelect01_01.Image = System.Drawing.Image.FromFile("images/JikiSelect01_01.png")
        picJikiSelect01_02.Image = System.Drawing.Image.FromFile("images/JikiSelect01_02.png")
        picJikiSelect01_03.Image = System.Drawing.Image.FromFile("images/JikiSelect01_03.png")
        picJiki1_1.Image = System.Drawing.Image.FromFile("images/Jiki01.png")
        picJiki1_2.Image = System.Drawing.Image.FromFile("images/Jiki02.png")
        picJiki1_3.Image = System.Drawing.Image.FromFile("images/Jiki03.png")
        ' The ten shot images map index N of picJiki1_1Shot1_N to MyshotNy.png. A new shot frame
        ' needs both a new control and a file that follows this numbering.
        picJiki1_1Shot1_1.Image = System.Drawing.Image.FromFile("images/Myshot1y.png")
        picJiki1_1Shot1_2.Image = System.Drawing.Image.FromFile("images/Myshot2y.png")
        picJiki1_1Shot1_3.Image = System.Drawing.Image.FromFile("images/Myshot3y.png")
        picJiki1_1Shot1_4.Image = System.Drawing.Image.FromFile("images/Myshot4y.png")
        picJiki1_1Shot1_5.Image = System.Drawing.Image.FromFile("images/Myshot5y.png")
        picJiki1_1Shot1_6.Image = System.Drawing.Image.FromFile("images/Myshot6y.png")
        picJiki1_1Shot1_7.Image = System.Drawing.Image.FromFile("images/Myshot7y.png")
        picJiki1_1Shot1_8.Image = System.Drawing.Image.FromFile("images/Myshot8y.png")
        picJiki1_1Shot1_9.Image = System.Drawing.Image.FromFile("images/Myshot9y.png")
        picJiki1_1Shot1_10.Image = System.Drawing.Image.FromFile("images/Myshot10y.png")
        ' The ship number sits in the file name (Jiki1, Jiki2, Jiki3), while all three control
        ' names start with picJiki1_. The digit after Jiki1_ in the control name is what tells
        ' them apart.
        picJiki1_1_Kou1_1_1.Image = System.Drawing.Image.FromFile("images/Jiki1_Kou1_1_1.png")
        picJiki1_2_Kou1_1_1.Image = System.Drawing.Image.FromFile("images/Jiki2_Kou1_1_1.png")
        picJiki1_3_Kou1_1_1.Image = System.Drawing.Image.FromFile("images/Jiki3_Kou1_1_1.png")
        picJ_L_1_1.Image = System.Drawing.Image.FromFile("images/J_L_1_1.png")
        picJ_L_1_2.Image = System.Drawing.Image.FromFile("images/J_L_1_2.png")
        picJ_L_1_3.Image = System.Drawing.Image.FromFile("images/J_L_1_3.png")
        ' The three lock-mark images all come from Jiki1 files. The three lock-panel images each
        ' come from the file of their own ship number.
        picLockMk1_1.Image = System.Drawing.Image.FromFile("images/Jiki1_Lc1_1.png")
        picLockMk1_2.Image = System.Drawing.Image.FromFile("images/Jiki1_Lc1_2.png")
        picLockMk1_3.Image = System.Drawing.Image.FromFile("images/Jiki1_Lc1_3.png")
        picLockPn1_1.Image = System.Drawing.Image.FromFile("images/Jiki1_Lcp1_1.png")
        picLockPn2_1.Image = System.Drawing.Image.FromFile("images/Jiki2_Lcp1_1.png")
        picLockPn3_1.Image = System.Drawing.Image.FromFile("images/Jiki3_Lcp1_1.png")

        ' Each picMyshot1yg* control loads the file whose name is the control name without the pic
        ' prefix.
        picMyshot1yg.Image = System.Drawing.Image.FromFile("images/Myshot1yg.png")
        picMyshot1ygy.Image = System.Drawing.Image.FromFile("images/Myshot1ygy.png")
        picMyshot1ygb.Image = System.Drawing.Image.FromFile("images/Myshot1ygb.png")
        picMyshot1ygg.Image = System.Drawing.Image.FromFile("images/Myshot1ygg.png")
        picMyshot1ygg_l.Image = System.Drawing.Image.FromFile("images/Myshot1ygg_l.png")
        picMyshot1ygr.Image = System.Drawing.Image.FromFile("images/Myshot1ygr.png")
        picMyshot1ygr_s.Image = System.Drawing.Image.FromFile("images/Myshot1ygr_s.png")
        picMyshot1ygp.Image = System.Drawing.Image.FromFile("images/Myshot1ygp.png")
        picMyshot1ygmb.Image = System.Drawing.Image.FromFile("images/Myshot1ygmb.png")

        ' The two controls differ only by a trailing b, and so do their files.
        picZbak5b.Image = System.Drawing.Image.FromFile("images/Zbak5b.png")
        picZbak5bb.Image = System.Drawing.Image.FromFile("images/Zbak5bb.png")

        ' The index at the end of picTeki1_0_N becomes the first number in the file name. For
        ' example, picTeki1_0_7 loads Zak7_0_1.png, so N runs 1 through 13 against Zak1 through
        ' Zak13.
        picTeki1_0_1.Image = System.Drawing.Image.FromFile("images/Zak1_0_1.png")
        picTeki1_0_2.Image = System.Drawing.Image.FromFile("images/Zak2_0_1.png")
        picTeki1_0_3.Image = System.Drawing.Image.FromFile("images/Zak3_0_1.png")
        picTeki1_0_4.Image = System.Drawing.Image.FromFile("images/Zak4_0_1.png")
        picTeki1_0_5.Image = System.Drawing.Image.FromFile("images/Zak5_0_1.png")
        picTeki1_0_6.Image = System.Drawing.Image.FromFile("images/Zak6_0_1.png")
        picTeki1_0_7.Image = System.Drawing.Image.FromFile("images/Zak7_0_1.png")
        picTeki1_0_8.Image = System.Drawing.Image.FromFile("images/Zak8_0_1.png")
        picTeki1_0_9.Image = System.Drawing.Image.FromFile("images/Zak9_0_1.png")
        picTeki1_0_10.Image = System.Drawing.Image.FromFile("images/Zak10_0_1.png")
        picTeki1_0_11.Image = System.Drawing.Image.FromFile("images/Zak11_0_1.png")
        picTeki1_0_12.Image = System.Drawing.Image.FromFile("images/Zak12_0_1.png")
        picTeki1_0_13.Image = System.Drawing.Image.FromFile("images/Zak13_0_1.png")

        '----------
        picJbk1_1_0.Image = System.Drawing.Image.FromFile("images/Jbk1_1_0.png")
        ' Frames 0 through 6 are loaded one per control. The Bkf image after them is tied to frame
        ' 0 by its name.
        picJbk1_1_1.Image = System.Drawing.Image.FromFile("images/Jbk1_1_1.png")
        picJbk1_1_2.Image = System.Drawing.Image.FromFile("images/Jbk1_1_2.png")
        picJbk1_1_3.Image = System.Drawing.Image.FromFile("images/Jbk1_1_3.png")
        picJbk1_1_4.Image = System.Drawing.Image.FromFile("images/Jbk1_1_4.png")
        picJbk1_1_5.Image = System.Drawing.Image.FromFile("images/Jbk1_1_5.png")
        picJbk1_1_6.Image = System.Drawing.Image.FromFile("images/Jbk1_1_6.png")
        picJbk1_1_0_Bkf1_0_0.Image = System.Drawing.Image.FromFile("images/Jbk1_1_0_Bkf1_0_0.png")

        '-----------
        picEne1_1_0.Image = System.Drawing.Image.FromFile("images/Ene1_1_0.png")
        ' Each enemy group loads its frames from _1_0 upward, and group sizes differ: group 1 has
        ' frames 0 to 4, while group 4 has 0 to 12. Each group ends with one _Bkf image, tied to a
        ' specific frame named in both the control and the file (1_1_1 for group 1, 2_1_0 for
        ' group 2, 4_1_5 for group 4). Copy that frame number exactly when extending a group.
        picEne1_1_1.Image = System.Drawing.Image.FromFile("images/Ene1_1_1.png")
        picEne1_1_2.Image = System.Drawing.Image.FromFile("images/Ene1_1_2.png")
        picEne1_1_3.Image = System.Drawing.Image.FromFile("images/Ene1_1_3.png")
        picEne1_1_4.Image = System.Drawing.Image.FromFile("images/Ene1_1_4.png")
        picEne1_1_1_Bkf1_1_1.Image = System.Drawing.Image.FromFile("images/Ene1_1_1_Bkf1_1_1.png")
        picEne2_1_0.Image = System.Drawing.Image.FromFile("images/Ene2_1_0.png")
        picEne2_1_1.Image = System.Drawing.Image.FromFile("images/Ene2_1_1.png")
        picEne2_1_2.Image = System.Drawing.Image.FromFile("images/Ene2_1_2.png")
        picEne2_1_3.Image = System.Drawing.Image.FromFile("images/Ene2_1_3.png")
        picEne2_1_4.Image = System.Drawing.Image.FromFile("images/Ene2_1_4.png")
        picEne2_1_5.Image = System.Drawing.Image.FromFile("images/Ene2_1_5.png")
        picEne2_1_0_Bkf2_1_0.Image = System.Drawing.Image.FromFile("images/Ene2_1_0_Bkf2_1_0.png")
        picEne3_1_0.Image = System.Drawing.Image.FromFile("images/Ene3_1_0.png")
        picEne3_1_1.Image = System.Drawing.Image.FromFile("images/Ene3_1_1.png")
        picEne3_1_2.Image = System.Drawing.Image.FromFile("images/Ene3_1_2.png")
        picEne3_1_3.Image = System.Drawing.Image.FromFile("images/Ene3_1_3.png")
        picEne3_1_4.Image = System.Drawing.Image.FromFile("images/Ene3_1_4.png")
        picEne3_1_5.Image = System.Drawing.Image.FromFile("images/Ene3_1_5.png")
        picEne3_1_6.Image = System.Drawing.Image.FromFile("images/Ene3_1_6.png")
        picEne3_1_0_Bkf3_1_0.Image = System.Drawing.Image.FromFile("images/Ene3_1_0_Bkf3_1_0.png")
        picEne4_1_0.Image = System.Drawing.Image.FromFile("images/Ene4_1_0.png")
        picEne4_1_1.Image = System.Drawing.Image.FromFile("images/Ene4_1_1.png")
        picEne4_1_2.Image = System.Drawing.Image.FromFile("images/Ene4_1_2.png")
        picEne4_1_3.Image = System.Drawing.Image.FromFile("images/Ene4_1_3.png")
        picEne4_1_4.Image = System.Drawing.Image.FromFile("images/Ene4_1_4.png")
        picEne4_1_5.Image = System.Drawing.Image.FromFile("images/Ene4_1_5.png")
        picEne4_1_6.Image = System.Drawing.Image.FromFile("images/Ene4_1_6.png")
        picEne4_1_7.Image = System.Drawing.Image.FromFile("images/Ene4_1_7.png")
        picEne4_1_8.Image = System.Drawing.Image.FromFile("images/Ene4_1_8.png")
        picEne4_1_9.Image = System.Drawing.Image.FromFile("images/Ene4_1_9.png")
        picEne4_1_10.Image = System.Drawing.Image.FromFile("images/Ene4_1_10.png")
        picEne4_1_11.Image = System.Drawing.Image.FromFile("images/Ene4_1_11.png")
        picEne4_1_12.Image = System.Drawing.Image.FromFile("images/Ene4_1_12.png")
        picEne4_1_5_Bkf4_1_5.Image = System.Drawing.Image.FromFile("images/Ene4_1_5_Bkf4_1_5.png")
        picEne5_1_0.Image = System.Drawing.Image.FromFile("images/Ene5_1_0.png")
        picEne5_1_1.Image = System.Drawing.Image.FromFile("images/Ene5_1_1.png")
        picEne5_1_2.Image = System.Drawing.Image.FromFile("images/Ene5_1_2.png")
        picEne5_1_3.Image = System.Drawing.Image.FromFile("images/Ene5_1_3.png")
        picEne5_1_4.Image = System.Drawing.Image.FromFile("images/Ene5_1_4.png")
        picEne5_1_5.Image = System.Drawing.Image.FromFile("images/Ene5_1_5.png")
        picEne5_1_6.Image = System.Drawing.Image.FromFile("images/Ene5_1_6.png")
        picEne5_1_7.Image = System.Drawing.Image.FromFile("images/Ene5_1_7.png")
        picEne5_1_8.Image = System.Drawing.Image.FromFile("images/Ene5_1_8.png")
        picEne5_1_1_Bkf5_1_1.Image = System.Drawing.Image.FromFile("images/Ene5_1_1_Bkf5_1_1.png")
        picEne6_1_0.Image = System.Drawing.Image.FromFile("images/Ene6_1_0.png")
        picEne6_1_1.Image = System.Drawing.Image.FromFile("images/Ene6_1_1.png")
        picEne6_1_2.Image = System.Drawing.Image.FromFile("images/Ene6_1_2.png")
        picEne6_1_3.Image = System.Drawing.Image.FromFile("images/Ene6_1_3.png")
        picEne6_1_4.Image = System.Drawing.Image.FromFile("images/Ene6_1_4.png")
        picEne6_1_5.Image = System.Drawing.Image.FromFile("images/Ene6_1_5.png")
        picEne6_1_6.Image = System.Drawing.Image.FromFile("images/Ene6_1_6.png")
        picEne6_1_0_Bkf6_1_0.Image = System.Drawing.Image.FromFile("images/Ene6_1_0_Bkf6_1_0.png")
        picEne7_1_0.Image = System.Drawing.Image.FromFile("images/Ene7_1_0.png")
        picEne7_1_1.Image = System.Drawing.Image.FromFile("images/Ene7_1_1.png")
        picEne7_1_2.Image = System.Drawing.Image.FromFile("images/Ene7_1_2.png")
        picEne7_1_3.Image = System.Drawing.Image.FromFile("images/Ene7_1_3.png")
        picEne7_1_4.Image = System.Drawing.Image.FromFile("images/Ene7_1_4.png")
        picEne7_1_5.Image = System.Drawing.Image.FromFile("images/Ene7_1_5.png")
        picEne7_1_6.Image = System.Drawing.Image.FromFile("images/Ene7_1_6.png")
        picEne7_1_2_Bkf7_1_2.Image = System.Drawing.Image.FromFile("images/Ene7_1_2_Bkf7_1_2.png")

        '----------
        picZ_Val_01.Image = System.Drawing.Image.FromFile("images/Z_Val_01.png")
        ' The nine Z_Val images use two-digit numbers 01 to 09 in both the control name and the
        ' file name.
        picZ_Val_02.Image = System.Drawing.Image.FromFile("images/Z_Val_02.png")
        picZ_Val_03.Image = System.Drawing.Image.FromFile("images/Z_Val_03.png")
        picZ_Val_04.Image = System.Drawing.Image.FromFile("images/Z_Val_04.png")
        picZ_Val_05.Image = System.Drawing.Image.FromFile("images/Z_Val_05.png")
        picZ_Val_06.Image = System.Drawing.Image.FromFile("images/Z_Val_06.png")
        picZ_Val_07.Image = System.Drawing.Image.FromFile("images/Z_Val_07.png")
        picZ_Val_08.Image = System.Drawing.Image.FromFile("images/Z_Val_08.png")
        picZ_Val_09.Image = System.Drawing.Image.FromFile("images/Z_Val_09.png")

        '----------
        picLaser0_0_0.Image = System.Drawing.Image.FromFile("images/Laser0_0_0.png")
        ' The lasers come as five sets, numbered 0 to 4, each with three images numbered 0 to 2.
        ' LaserA_0_B maps directly to the file of the same name.
        picLaser0_0_1.Image = System.Drawing.Image.FromFile("images/Laser0_0_1.png")
        picLaser0_0_2.Image = System.Drawing.Image.FromFile("images/Laser0_0_2.png")
        picLaser1_0_0.Image = System.Drawing.Image.FromFile("images/Laser1_0_0.png")
        picLaser1_0_1.Image = System.Drawing.Image.FromFile("images/Laser1_0_1.png")
        picLaser1_0_2.Image = System.Drawing.Image.FromFile("images/Laser1_0_2.png")
        picLaser2_0_0.Image = System.Drawing.Image.FromFile("images/Laser2_0_0.png")
        picLaser2_0_1.Image = System.Drawing.Image.FromFile("images/Laser2_0_1.png")
        picLaser2_0_2.Image = System.Drawing.Image.FromFile("images/Laser2_0_2.png")
        picLaser3_0_0.Image = System.Drawing.Image.FromFile("images/Laser3_0_0.png")
        picLaser3_0_1.Image = System.Drawing.Image.FromFile("images/Laser3_0_1.png")
        picLaser3_0_2.Image = System.Drawing.Image.FromFile("images/Laser3_0_2.png")
        picLaser4_0_0.Image = System.Drawing.Image.FromFile("images/Laser4_0_0.png")
        picLaser4_0_1.Image = System.Drawing.Image.FromFile("images/Laser4_0_1.png")
        picLaser4_0_2.Image = System.Drawing.Image.FromFile("images/Laser4_0_2.png")

        '-------
        picItem1_0.Image = System.Drawing.Image.FromFile("images/Item1_0.png")
        ' The item images are numbered from 0, unlike the shot images, which start at 1.
        picItem1_1.Image = System.Drawing.Image.FromFile("images/Item1_1.png")

        '-----
        picStart1_1.Image = System.Drawing.Image.FromFile("images/Text_Start_0_0_1.png")
        ' Each text image comes from Text_<Name>_0_0_1.png. The exceptions are picKirokuHyou1_1,
        ' whose file splits Kiroku and Hyou with an underscore, and picStageNo1_1.
        picWarning1_1.Image = System.Drawing.Image.FromFile("images/Text_Warning_0_0_1.png")
        picClear1_1.Image = System.Drawing.Image.FromFile("images/Text_Clear_0_0_1.png")
        picNext1_1.Image = System.Drawing.Image.FromFile("images/Text_Next_0_0_1.png")
        picStaff1_1.Image = System.Drawing.Image.FromFile("images/Text_Staff_0_0_1.png")
        picEnd1_1.Image = System.Drawing.Image.FromFile("images/Text_End_0_0_1.png")
        picScore1_1.Image = System.Drawing.Image.FromFile("images/Text_Score_0_0_1.png")
        picRanking1_1.Image = System.Drawing.Image.FromFile("images/Text_Ranking_0_0_1.png")
        picKiroku1_1.Image = System.Drawing.Image.FromFile("images/Text_Kiroku_0_0_1.png")
        picKirokuHyou1_1.Image = System.Drawing.Image.FromFile("images/Text_Kiroku_Hyou_0_0_1.png")
        picComplete1_1.Image = System.Drawing.Image.FromFile("images/Text_Complete_0_0_1.png")
        picStageNo1_1.Image = System.Drawing.Image.FromFile("images/Text_StageNo_0_0_1.png")

        ' This control loads the file whose name matches it without the pic prefix.
        picBack0_0_0_Txt0_0_0.Image = System.Drawing.Image.FromFile("images/Back0_0_0_Txt0_0_0.png")

        '----------

        picLayerImage1_1.Image = System.Drawing.Image.FromFile("images/LayerCg14.png")

        ' The four Cd_Im images keep the same numbering in the control and the file.
        picCd_Im_0_1.Image = System.Drawing.Image.FromFile("images/Cd_Im_0_1.png")
        picCd_Im_0_2.Image = System.Drawing.Image.FromFile("images/Cd_Im_0_2.png")
        picCd_Im_0_3.Image = System.Drawing.Image.FromFile("images/Cd_Im_0_3.png")
        picCd_Im_0_4.Image = System.Drawing.Image.FromFile("images/Cd_Im_0_4.png")

        '右クリックメニューのセット
        PicOnScreen1.ContextMenuStrip = ContextMenuStrip1
        ' Only Checked is set here, marking the starting choice for each option. This method does
        ' not configure CheckOnClick or any grouping between items, so keeping one choice per
        ' group depends on the menu's own click handling.
        Stage1ToolStripMenuItem.Checked = True
        Timer40ToolStripMenuItem.Checked = True
        JikiSuu50000ToolStripMenuItem.Checked = True
        BgmToolStripMenuItem.Checked = True
        DToolStripMenuItem.Checked = True
        LockMarkToolStripMenuItem.Checked = True
        LockLaserToolStripMenuItem.Checked = True
        SpeedUpToolStripMenuItem.Checked = True

        ' The play-mode and difficulty defaults are ticked in the same way as the items above.
        MousePlayToolStripMenuItem.Checked = True
        VeryHardToolStripMenuItem.Checked = True

        ' Ship type 1 is ticked as the default, matching the three-per-ship image sets loaded
        ' above.
        JikiType1ToolStripMenuItem.Checked = True

        ' The title, blade, score and auto-play-off items are the last defaults ticked before
        ' state is initialised.
        TitleOnToolStripMenuItem.Checked = True
        BladeCircleToolStripMenuItem.Checked = True
        ScoreToolStripMenuItem.Checked = True
        AutoPlayOffToolStripMenuItem.Checked = True

        ' The player state is reset first, then the enemy, message and lock data, then the replay
        ' data for the player. The images and menu defaults above are already in place when these
        ' run.
        InitJiki1_1()
        InitData1_1()
        InitRePlay_Jiki1_1()

        ' Timer1 is enabled only after every init call has returned, so no tick can run before the
        ' player and enemy arrays have their starting values.
        Timer1.Enabled = True


        ' My.Computer.Audio.Play with BackgroundLoop plays asynchronously, so this handler returns
        ' at once. The sound repeats until Audio.Stop or another Audio.Play call replaces it,
        ' because this API plays one sound at a time.
        My.Computer.Audio.Play("sound/bgm01_loop3_f_in_out.wav", AudioPlayMode.BackgroundLoop)


    End Sub

    ''' <summary>
    ''' Resets the player ship and everything attached to it. It zeroes the background scroll
    ''' offsets, resets the ship's position, motion and counters, then calls the paired init
    ''' routines for each weapon and effect.
    ''' </summary>
    Sub InitJiki1_1()

        ' Each background layer's vertical offset returns to 0, so the scroll starts from the top
        ' again every time this method runs.
        ch_Back0_0_0_Py = 0
        ch_Back0_0_00_Py = 0
        ch_Back0_0_1_Py = 0
        ch_Back0_0_2_Py = 0
        ch_Back0_0_3_Py = 0
        ch_Back0_0_9_Py = 0

        '=============================
        InitJbk1_1()

        ' The ship's X and Y are set to large negative values, outside the drawing surface that
        ' starts at 0,0. Its velocity is cleared, so it stays there until other code sets new
        ' values.
        ch_Jiki1_1_Px = -5550
        ch_Jiki1_1_Py = -6550
        ch_Jiki1_1_Dx = 0
        ch_Jiki1_1_Dy = 0

        ' Both shot offsets are cleared on each axis.
        ch_Jiki1_1_Sx1_1 = 0
        ch_Jiki1_1_Sx1_2 = 0
        ch_Jiki1_1_Sy1_1 = 0
        ch_Jiki1_1_Sy1_2 = 0

        ' The animation counters, the Bkf counters and the BonBon state are all reset to 0, so a
        ' restart does not carry over a half-finished animation.
        ch_Jiki1_1_Acnt = 0
        ch_Jiki1_1_Acn = 0
        ch_Jiki1_1_BkfCt1_1 = 0
        ch_Jiki1_1_BkfCnt1_1 = 0
        ch_Jiki1_1_BonBon = 0
        ch_Jiki1_1_BonBon_Cnt = 0

        ' The active flag is set to 1 here. Every enemy in InitData1_1 gets 0 instead.
        ch_Jiki1_1_Active = 1

        ' Each shot width (3, 5 and 7) is reset in two steps: first the shot routine, then the
        ' matching Stb routine, kept in that paired order.
        InitJiki1_1Shot1_1_3Wt1_1()
        InitJiki1_1_Stb1_1_Shot1_1_3Wt1_1()

        InitJiki1_1Shot1_1_5Wt1_1()
        InitJiki1_1_Stb1_1_Shot1_1_5Wt1_1()

        InitJiki1_1Shot1_1_7Wt1_1()
        InitJiki1_1_Stb1_1_Shot1_1_7Wt1_1()


        ' The ray routine and its Stb ray-shot routine are reset as a pair, like the shots above.
        InitJiki1_1_Ray1_1()
        InitJiki1_1_Stb1_1_RayShot1_1()

        ' After the weapons, the lock state, the explosion smoke and the auto-play state are reset
        ' in that order.
        InitJiki1_1_Lock1_1()

        InitJiki1_1_Bakuhatuen1_1_0()

        ' The auto-play reset comes last in this method.
        InitAutoPlay_Jiki1_1()


    End Sub

    ''' <summary>
    ''' Resets every enemy slot, the enemy effect and laser tables, the items, the on-screen message
    ''' positions, the staff roll and the lock-layer values.
    ''' </summary>
    Sub InitData1_1()


        ' InitTeki1_1_Mem runs before the loop below, which writes into the ch_Teki1_1 arrays.
        InitTeki1_1_Mem()


        Dim i As Integer

        ' The loop bound is inclusive: it writes indexes 0 through ch_Teki1_1_MAX. Every array it
        ' touches therefore needs at least ch_Teki1_1_MAX + 1 elements, or the write throws
        ' IndexOutOfRangeException. If ch_Teki1_1_MAX is negative, the body never runs.
        For i = 0 To ch_Teki1_1_MAX
            ' Each enemy's X is set to half of (B270 - 30). That would centre an object 30 units
            ' wide across the surface width. Its Y is set to a large negative value, above the
            ' drawing area.
            ch_Teki1_1_Px(i) = (B270 - 30) / 2
            ch_Teki1_1_Py(i) = -2550
            ch_Teki1_1_Dx(i) = 0
            ch_Teki1_1_Dy(i) = 0
            ch_Teki1_1_BonBon(i) = 0
            ch_Teki1_1_BonBon_Cnt(i) = 0
            ' Every slot starts with its active flag at 0, while the player was set to 1.
            ch_Teki1_1_Active(i) = 0

            ch_Teki1_1_Mrt1_1(i) = 0
            ch_Teki1_1_Mr1_1(i) = 0

            ch_Teki1_1_Drt1_1(i) = 0
            ch_Teki1_1_Dr1_1(i) = 0

            ch_Teki1_1_Drt1_1(i) = 0
            ch_Teki1_1_Dr1_1(i) = 0

            ' The rotation counters and values 1 to 3 are cleared in pairs, and the rotation
            ' counters 4 to 8 are cleared on their own.
            ch_Teki1_1_Rt1_1(i) = 0
            ch_Teki1_1_Rot1_1(i) = 0
            ch_Teki1_1_Rt1_2(i) = 0
            ch_Teki1_1_Rot1_2(i) = 0
            ch_Teki1_1_Rt1_3(i) = 0
            ch_Teki1_1_Rot1_3(i) = 0

            ch_Teki1_1_Rt1_4(i) = 0
            ch_Teki1_1_Rt1_5(i) = 0
            ch_Teki1_1_Rt1_6(i) = 0
            ch_Teki1_1_Rt1_7(i) = 0
            ch_Teki1_1_Rt1_8(i) = 0

            ch_Teki1_1_Sxyt1_1(i) = 0
            ch_Teki1_1_Sx1_1(i) = 0
            ch_Teki1_1_Sx1_2(i) = 0
            ch_Teki1_1_Sy1_1(i) = 0
            ch_Teki1_1_Sy1_2(i) = 0


            ' The Bkf counters are the last per-slot values cleared in each pass of the loop.
            ch_Teki1_1_BkfCt1_1(i) = 0
            ch_Teki1_1_BkfCnt1_1(i) = 0


        Next i

        ' After the per-slot loop, the explosion, value, laser and item tables are reset. Routines
        ' with numbered suffixes are called in ascending order within each family.
        InitTeki1_1_Bakuhatuen1_1_0()

        InitTeki1_1_55_Bakuhatuen1_1_0()

        ' The V-value init routines are called in their numbered families: V1_10 and V_En, then
        ' V36, then the 55-series V6, LW, TW and BW sets.
        InitTeki1_1_V1_10_Val0_0_0()
        InitTeki1_1_V_En_Val1_1_0()

        InitTeki1_1_V36_Val0_0_0()
        InitTeki1_1_V36_Val0_0_1()

        InitTeki1_1_55_V6_Val0_0_0()
        InitTeki1_1_55_V6_Val0_0_1()
        InitTeki1_1_55_V6_Val0_0_2()
        InitTeki1_1_55_V6_Val0_0_3()

        InitTeki1_1_55_V36_LW_Val0_0_0()
        InitTeki1_1_55_V36_LW_Val0_0_1()

        InitTeki1_1_55_V36_TW_Val0_0_0()
        InitTeki1_1_55_V36_TW_Val0_0_1()
        InitTeki1_1_55_V36_TW_Val0_0_2()
        InitTeki1_1_55_V36_TW_Val0_0_3()

        InitTeki1_1_55_V36_BW_Val0_0_0()
        InitTeki1_1_55_V36_BW_Val0_0_1()
        InitTeki1_1_55_V36_BW_Val0_0_2()
        InitTeki1_1_55_V36_BW_Val0_0_3()


        ' The first E55 laser routine resets 1_1, then the 1_6 routines reset variants 0 through 5
        ' one by one.
        InitTeki1_1_E55_B_Laser1_1()
        InitTeki1_1_E55_B_Laser1_6_0()
        InitTeki1_1_E55_B_Laser1_6_1()
        InitTeki1_1_E55_B_Laser1_6_2()
        InitTeki1_1_E55_B_Laser1_6_3()
        InitTeki1_1_E55_B_Laser1_6_4()
        InitTeki1_1_E55_B_Laser1_6_5()


        ' Items are reset last among the table inits, just before the message positions.
        InitItem1_1()

        '=ゲームスタート===============================

        ch_GameStart1_1_Px = -2550
        ' The game-start message gets the same far negative position, zero velocity and zeroed
        ' animation counters as the warning, clear and game-over messages below.
        ch_GameStart1_1_Py = -3550
        ch_GameStart1_1_Dx = 0
        ch_GameStart1_1_Dy = 0

        ch_GameStart1_1_Acnt = 0
        ch_GameStart1_1_Acn = 0

        '=ゲームスタート===============================

        '=ワーニング===============================

        ch_Warning1_1_Px = -2550
        ' The warning message is parked in the same way as the game-start message.
        ch_Warning1_1_Py = -3550
        ch_Warning1_1_Dx = 0
        ch_Warning1_1_Dy = 0

        ch_Warning1_1_Acnt = 0
        ch_Warning1_1_Acn = 0

        '=ワーニング===============================

        '=クリア===============================

        ch_GameClear1_1_Px = -2550
        ' The clear message is parked in the same way.
        ch_GameClear1_1_Py = -3550
        ch_GameClear1_1_Dx = 0
        ch_GameClear1_1_Dy = 0

        ch_GameClear1_1_Acnt = 0
        ch_GameClear1_1_Acn = 0

        '=クリア===============================

        '=ゲームオーバー===============================

        ch_GameOver1_1_Px = -2550
        ' The game-over message is parked in the same way.
        ch_GameOver1_1_Py = -3550
        ch_GameOver1_1_Dx = 0
        ch_GameOver1_1_Dy = 0

        ch_GameOver1_1_Acnt = 0
        ch_GameOver1_1_Acn = 0

        '=ゲームオーバー===============================

        '=クリア===============================

        ch_StaffRoll1_1_Px = (B270) / 2 - 140
        ' Unlike the messages, the staff roll starts just off the bottom edge, 100 below B480. Its
        ' X is 140 left of the horizontal centre, which would centre an element 280 wide. Its
        ' velocity is 0, and it has no animation counters here.
        ch_StaffRoll1_1_Py = B480 + 100
        ch_StaffRoll1_1_Dx = 0
        ch_StaffRoll1_1_Dy = 0

        '=クリア===============================

        '究極奥義値の初期化

        InitLock_Layer_Ob_0_0_5()

        ' The lock-layer object is reset first, then its two V6 value tables in numbered order.
        InitLock_Layer_Ob_V6_Val0_0_0()
        InitLock_Layer_Ob_V6_Val0_0_1()


    End Sub

    ''' <summary>
    ''' Replaces the form's wallpaper according to m_Back_No. Values 0, 1, 3 and 5 use
    ''' Kabegami01_01, 2, 4 and 8 use 01_02, 6 uses 01_03, and 7 uses 01_04. For example, m_Back_No
    ''' = 4 matches only the second test and loads Kabegami01_02.jpg. Any other value loads nothing
    ''' and leaves the current wallpaper in place.
    ''' </summary>
    Public Sub Kabegami_Change()

        ' The current image is saved before any replacement, so it can be released after the form
        ' has switched to the new one.
        Dim oldImage As System.Drawing.Image = BackgroundImage

        ' The value sets in the four tests do not overlap, so at most one image is loaded per
        ' call. Or evaluates every operand, which is harmless here because each is a plain
        ' comparison.
        If m_Back_No = 0 Or m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Then
            BackgroundImage = System.Drawing.Image.FromFile("images/Kabegami01_01.jpg")
        End If

        ' The 01_02 wallpaper covers three non-consecutive values: 2, 4 and 8.
        If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 8 Then
            BackgroundImage = System.Drawing.Image.FromFile("images/Kabegami01_02.jpg")
        End If

        ' Values 6 and 7 each have a wallpaper of their own.
        If m_Back_No = 6 Then
            BackgroundImage = System.Drawing.Image.FromFile("images/Kabegami01_03.jpg")
        End If

        ' Value 7 maps to Kabegami01_04.jpg.
        If m_Back_No = 7 Then
            BackgroundImage = System.Drawing.Image.FromFile("images/Kabegami01_04.jpg")
        End If

        ' FromFile always returns a new Image object, so whenever a test matched, the old image
        ' differs and is disposed, even if the same file was reloaded. Disposing it releases its
        ' file lock. Disposal happens only after BackgroundImage points elsewhere, so the form
        ' never paints a disposed image. If no test matched, the two references are equal and
        ' nothing is disposed.
        If oldImage IsNot Nothing AndAlso oldImage IsNot BackgroundImage Then
            oldImage.Dispose()
        End If



    End Sub

End Class
