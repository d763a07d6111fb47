Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "変数領域"
    ''' <summary>
    ''' Each Dim in this region is a class-level field, and Dim at class level means Private, so
    ''' only code in Form1's partial class files can read or write these. No_Ue is the only Long
    ''' here; it has no initializer and starts at 0.
    ''' </summary>
    Dim No_Ue As Long
    Dim m_Title_No As Integer
    ''' <summary>
    ''' Starts at 0, which matches none of the stage branches. SetTeki1_1_V_En_Val1_1_0 fires only
    ''' when this is 1, 3, 5 or 7, and MoveTeki1_1_V_En_Val1_1_0 re-aims only at 3 or 7. So while it
    ''' stays 0, the firing routine only adds 1 to each enemy's counter and fills no bullet slot.
    ''' </summary>
    Dim m_Back_No As Integer = 0
    ''' <summary>
    ''' Has no initializer, so it reads 0 until something assigns it.
    ''' </summary>
    Dim m_ShotHeru_Level As Integer
    '自機数表示ラベル用
    Dim m_Jiki_No As Integer = 1
    Dim m_Jiki_Suu As Integer = 50000
    ''' <summary>
    ''' m_Lock_On and m_Laser_On and their _No partners all start at 1, while most counters below
    ''' start at 0, so code that compares them with 1 sees a match from the moment the form is
    ''' built.
    ''' </summary>
    Dim m_Lock_On As Integer = 1
    Dim m_Lock_On_No As Integer = 1

    Dim m_Laser_On As Integer = 1
    Dim m_Laser_On_No As Integer = 1

    ''' <summary>
    ''' The value starts negative at -400, so code that reads it must not assume it is zero or more
    ''' from the start.
    ''' </summary>
    Dim m_GameTime As Integer = -400
    ''' <summary>
    ''' Score and the tallies after it are Integer, whose largest value is 2,147,483,647. VB checks
    ''' integer overflow by default, so adding past that limit throws OverflowException instead of
    ''' wrapping, unless the project turns that check off.
    ''' </summary>
    Dim m_Score As Integer = 0
    Dim m_Gekituisuu As Integer = 0
    Dim m_Itemusuu As Integer = 0
    Dim m_CoinItemusuu As Integer = 0
    Dim m_Totalsuu As Integer = 0
    ''' <summary>
    ''' Starts at 0 each time the form is constructed. No field in this region keeps it from one run
    ''' to the next.
    ''' </summary>
    Dim m_HiScore As Integer = 0
    ''' <summary>
    ''' This has no initializer, so it holds 0 until assigned. The same is true of WG1280, HG1000,
    ''' HG768_2, HG750 and every _2 field below.
    ''' </summary>
    Dim WG1024 As Integer
    Dim HG768 As Integer = 768
    Dim WG1280 As Integer
    Dim HG1000 As Integer
    Dim WG1366 As Integer = 1366
    Dim HG768_2 As Integer
    Dim HG750 As Integer
    ''' <summary>
    ''' B270 holds 550 and B480 holds 720. Code that reads them gets these values, not the digits in
    ''' their names.
    ''' </summary>
    Dim B270 As Integer = 550
    ''' <summary>
    ''' With these values MoveTeki1_1_V_En_Val1_1_0 drops a bullet once x ≥ 580 or y ≥ 780, as well
    ''' as at x ≤ −130 or y ≤ −60. It and InitTeki1_1_V36_Val0_0_0 park spent slots at x = 550 +
    ''' 2550 = 3100 and y = (720 − 10) / 2 = 355.
    ''' </summary>
    Dim B480 As Integer = 720
    ''' <summary>
    ''' Field initializers run top to bottom, so B270 and B480 already hold 550 and 720 here and the
    ''' buffer is 550 × 720. Moving these two lines above B270 or B480 would copy 0 instead. The
    ''' value is copied once, and a later change to B270 does not change BUF_PicW.
    ''' </summary>
    Dim BUF_PicW As Integer = B270
    Dim BUF_PicH As Integer = B480
    ''' <summary>
    ''' Both sizes are 10. The bullet move and ring code add a literal 5 to x and y for a bullet's
    ''' centre and do not read these fields, so changing them leaves that centre offset as it is.
    ''' </summary>
    Dim PicChr_Teki1_W As Integer = 10
    Dim PicChr_Teki1_H As Integer = 10
    Dim HG750_2 As Integer
    Dim B270_2 As Integer
    Dim B480_2 As Integer
    Dim HG1000_2 As Integer
    Dim WG1024_2 As Integer
    ''' <summary>
    ''' The value starts at -1, below the 0 that the neighbouring fields start at.
    ''' </summary>
    Dim igs1_1 As Integer = -1
    ''' <summary>
    ''' Before any assignment igs1_1 is −1 and this is 0, so igs1_1 starts below igs_max1_1.
    ''' </summary>
    Dim igs_max1_1 As Integer = 0
    Dim iwfs1_1 As Integer = 0
    '描画用（DrawPixelなど）
    Dim D2_1D As Integer = 1
    Dim Click_Jiki_No As Integer = 0
    'Click_Shot_No クリックショット（単発ショット）
    Dim Click_Shot_No As Integer = 0
    ''' <summary>
    ''' These switches are Integer, not Boolean, and follow the same 1/0 style the bullet code uses
    ''' for its active flags (tested with = 1). Tenmetu, m_SpeedUp_On and m_BackFire_On start at 1
    ''' and m_Muteki_Mode starts at 0.
    ''' </summary>
    Dim Tenmetu As Integer = 1
    Dim m_Muteki_Mode As Integer = 0
    Dim m_SpeedUp_On As Integer = 1
    Dim m_BackFire_On As Integer = 1
    ''' <summary>
    ''' Er5550 and Er6550 hold the negatives of the digits in their names.
    ''' </summary>
    Dim Er5550 As Integer = -5550
    Dim Er6550 As Integer = -6550
    ''' <summary>
    ''' On_Cnt, On_Px and On_Py and the On2_ trio below form two parallel groups of a count and an
    ''' x/y position. All six start at 0.
    ''' </summary>
    Dim On_Cnt As Integer = 0
    Dim On_Px As Integer = 0
    Dim On_Py As Integer = 0
    Dim On2_Cnt As Integer = 0
    Dim On2_Px As Integer = 0
    Dim On2_Py As Integer = 0
    Dim m_Di_Blend_On As Integer = 0
    Dim m_Gage_On As Integer = 0
    Dim m_Mouse_On As Integer = 1
    ''' <summary>
    ''' The level fields in this block start at different values: game level 5, blend level 2,
    ''' back-object level 4, and back-speed and player-speed levels 0.
    ''' </summary>
    Dim m_Game_Level As Integer = 5
    Dim m_AutoPlay_On As Integer = 0
    Dim m_RePlay_Memo_On As Integer = 0
    Dim m_RePlay_On As Integer = 0 '連発モード
    Dim m_Teki_Bakuen_On As Integer = 1
    Dim m_Blend_Level As Integer = 2
    Dim m_Back_Speed_Level As Integer = 0
    Dim m_Back_Object_Level As Integer = 4
    Dim m_Jiki_Speed_Level As Integer = 0
    Dim m_Itemu_On As Integer = 1
    Dim m_Jiki_BladeCircle As Integer = 1
    Dim m_Filter_On As Integer = 0
    Dim m_Shot_Stf_On As Integer = 1 'ショットが複数前に撃つ設定
    Dim m_Score_On As Integer = 1 'スコアの表示
    Dim m_Versio_No As Integer = 0
    '連発リプレイ用
    Dim ch_Jiki1_1_Replay_Px(240000) As Integer
    Dim ch_Jiki1_1_Replay_Py(240000) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_Ft(240000) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Replay_No(240000) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_Ft(240000) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Replay_No(240000) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_Ft(240000) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Replay_No(240000) As Integer
    ''' <summary>
    ''' It has a single element, so only index 0 is valid.
    ''' </summary>
    Dim ch_Jiki1_1_Replay_Mem(0) As Integer
    ''' <summary>
    ''' Declared without bounds, so this is Nothing until it is given a size with ReDim. Indexing it
    ''' before that throws NullReferenceException.
    ''' </summary>
    Dim ch_Jiki1_1_Replay_SMem() As Integer
    ''' <summary>
    ''' Has no initializer and starts at 0, the same value ch_Jiki1_1_Rsx below sets explicitly.
    ''' </summary>
    Dim ch_Jiki1_1_Rs As Integer
    Dim ch_Jiki1_1_Rsx As Integer = 0
    '爆発エフェクトのデ-タ
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_x(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_y(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dx(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dy(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dr(160) As Double
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_drt(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_acnt(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(160) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_active(160) As Integer

    ''' <summary>
    ''' There are 48 slots, indexes 0 to 47. Stf, the first dimension of Stb and the second
    ''' dimension of the Stb1_1 arrays for this shot all use 47. Resize them together.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Px(47) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Py(47) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Dx(47) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Dy(47) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Drt(47) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Dr(47) As Double
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Active(47) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Acnt(47) As Integer
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Stf(47) As Integer
    ''' <summary>
    ''' The second dimension uses 245, the same upper bound as the enemy arrays.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_Stb(47, 245) As Integer
    ''' <summary>
    ''' This counter starts at 1, not 0, as do the 5Wt and 7Wt counters.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_3Wt1_1_No As Integer = 1
    ''' <summary>
    ''' The bounds are 245, 47 and 7, which gives 246 × 48 × 8 = 94,464 integers, about 378 KB per
    ''' array. The six Stb1_1 arrays for this shot take about 2.3 MB.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Px(245, 47, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Py(245, 47, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dx(245, 47, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Dy(245, 47, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Active(245, 47, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_Sxyct(245, 47, 7) As Integer

    ''' <summary>
    ''' There are 80 slots, indexes 0 to 79. The Stf and Stb arrays and the second dimension of the
    ''' matching Stb1_1 arrays share the bound 79.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Px(79) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Py(79) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Dx(79) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Dy(79) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Drt(79) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Dr(79) As Double
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Active(79) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Acnt(79) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Stf(79) As Integer
    ''' <summary>
    ''' 80 × 246 = 19,680 integers. The first index follows this shot's 80 slots and the second
    ''' follows the enemy range 0 to 245.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_Stb(79, 245) As Integer
    Dim ch_Jiki1_1_Shot1_1_5Wt1_1_No As Integer = 1
    ''' <summary>
    ''' The bounds give 246 × 80 × 8 = 157,440 integers, about 630 KB per array and about 3.8 MB for
    ''' the six.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Px(245, 79, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Py(245, 79, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dx(245, 79, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Dy(245, 79, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Active(245, 79, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_Sxyct(245, 79, 7) As Integer

    ''' <summary>
    ''' There are 112 slots, indexes 0 to 111. The Stf and Stb arrays and the second dimension of
    ''' the matching Stb1_1 arrays share the bound 111.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Px(111) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Py(111) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Dx(111) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Dy(111) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Drt(111) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Dr(111) As Double
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Active(111) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Acnt(111) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Stf(111) As Integer
    ''' <summary>
    ''' 112 × 246 = 27,552 integers. The first index follows this shot's 112 slots and the second
    ''' follows the enemy range 0 to 245.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_Stb(111, 245) As Integer
    Dim ch_Jiki1_1_Shot1_1_7Wt1_1_No As Integer = 1
    ''' <summary>
    ''' The bounds give 246 × 112 × 8 = 220,416 integers, about 882 KB per array and about 5.3 MB
    ''' for the six. These are the largest arrays in the form apart from the replay buffers.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Px(245, 111, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Py(245, 111, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dx(245, 111, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Dy(245, 111, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Active(245, 111, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_Sxyct(245, 111, 7) As Integer

    ''' <summary>
    ''' Each first index has 22 entries, indexes 0 to 21. The RayShot Stb1_1 arrays use the same 21
    ''' as their second dimension.
    ''' </summary>
    Dim sp_bl_1y_Ray2_ww1_x(245, 21) As Double
    Dim sp_bl_1y_Ray2_ww1_y(245, 21) As Double
    Dim sp_bl_1y_Ray2_ww1_active(245, 21) As Integer

    ''' <summary>
    ''' These tables have the same 246 × 22 shape as the sp_bl_1y arrays above, so one index pair
    ''' (i, j) addresses the same entry in all eleven Ray2_ww1 tables of that shape.
    ''' </summary>
    Dim bl_Ray2_ww1_Dr(245, 21) As Double
    Dim bl_Ray2_ww1_Dr2(245, 21) As Double
    Dim bl_Ray2_ww1_D_Mt(245, 21) As Double
    Dim sp_bl_1y_Ray2_ww1_rot(245, 21) As Double
    Dim bl_Ray2_ww1_dx(245, 21) As Double
    Dim bl_Ray2_ww1_dy(245, 21) As Double

    Dim bl_Ray2_ww1_D_Mv(245, 21) As Double
    Dim bl_Ray2_ww1_stf(245, 21) As Integer
    ''' <summary>
    ''' These arrays have only the first dimension, one value for each of the 246 indexes, with no
    ''' per-entry slot.
    ''' </summary>
    Dim bl_Ray2_ww1_St(245) As Integer
    Dim bl_Ray2_ww1_Set_Active(245) As Integer
    ''' <summary>
    ''' This one is Double, while St and Set_Active beside it are Integer.
    ''' </summary>
    Dim bl_Ray2_ww1_On(245) As Double

    Dim bl_Ray2_ww1_Suugi100(245) As Double
    Dim bl_Ray2_ww1_Suugi100_2(245) As Double

    ''' <summary>
    ''' VB identifiers ignore case, so the lowercase jiki in these names is just spelling. A new
    ''' field whose name differs from an existing one only in case would clash with it.
    ''' </summary>
    Dim ch_jiki1_Ray2_ww1_x(245) As Double
    Dim ch_jiki1_Ray2_ww1_y(245) As Double
    ''' <summary>
    ''' The bounds give 246 × 22 × 8 = 43,296 integers per array.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Px(245, 21, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Py(245, 21, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Dx(245, 21, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Dy(245, 21, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Active(245, 21, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_RayShot1_1_Sxyct(245, 21, 7) As Integer
    ''' <summary>
    ''' Five arrays with one entry per index 0 to 245, the same range as the enemy arrays below.
    ''' </summary>
    Dim ch_Jiki1_1_Lock1_1_x(245) As Integer
    Dim ch_Jiki1_1_Lock1_1_y(245) As Integer
    Dim ch_Jiki1_1_Lock1_1_cnt(245) As Integer
    Dim ch_Jiki1_1_Lock1_1_cn(245) As Integer
    Dim ch_Jiki1_1_Lock1_1_Active(245) As Integer
    '敵の変数-（方向の定義は、ch_Taki0_0_00_Scと共用できる方法で作る）
    Dim ch_Teki1_1_Px(245) As Integer
    Dim ch_Teki1_1_Py(245) As Integer
    Dim ch_Teki1_1_Dx(245) As Integer
    Dim ch_Teki1_1_Dy(245) As Integer
    Dim ch_Teki1_1_BonBon(245) As Integer
    Dim ch_Teki1_1_BonBon_Cnt(245) As Integer
    Dim ch_Teki1_1_Active(245) As Integer
    Dim ch_Teki1_1_Mrt1_1(245) As Integer
    Dim ch_Teki1_1_Mr1_1(245) As Integer
    Dim ch_Teki1_1_Drt1_1(245) As Integer
    Dim ch_Teki1_1_Dr1_1(245) As Integer
    Dim ch_Teki1_1_Rt1_1(245) As Integer
    Dim ch_Teki1_1_Rot1_1(245) As Integer
    Dim ch_Teki1_1_Rt1_2(245) As Integer
    Dim ch_Teki1_1_Rot1_2(245) As Integer
    Dim ch_Teki1_1_Rt1_3(245) As Integer
    Dim ch_Teki1_1_Rot1_3(245) As Integer
    Dim ch_Teki1_1_Rt1_4(245) As Integer
    Dim ch_Teki1_1_Rt1_5(245) As Integer
    Dim ch_Teki1_1_Rt1_6(245) As Integer
    Dim ch_Teki1_1_Rt1_7(245) As Integer
    Dim ch_Teki1_1_Rt1_8(245) As Integer
    Dim ch_Teki1_1_Sxyt1_1(245) As Integer
    Dim ch_Teki1_1_Sx1_1(245) As Integer
    Dim ch_Teki1_1_Sx1_2(245) As Integer
    Dim ch_Teki1_1_Sy1_1(245) As Integer
    Dim ch_Teki1_1_Sy1_2(245) As Integer
    Dim ch_Teki1_1_BkfCt1_1(245) As Integer
    Dim ch_Teki1_1_BkfCnt1_1(245) As Integer
    Dim ch_Teki1_1_Acnt1_1(245) As Integer
    Dim ch_Teki1_1_Acn1_1(245) As Integer
    ''' <summary>
    ''' Each enemy slot has 201 entries, indexes 0 to 200. The X, Y, Px and Py arrays share these
    ''' bounds.
    ''' </summary>
    Dim ch_Teki1_1_Mem_X(245, 200) As Integer
    Dim ch_Teki1_1_Mem_Y(245, 200) As Integer
    Dim ch_Teki1_1_Mem_Set(245) As Integer
    Dim ch_Teki1_1_Mem_Cnt(245) As Integer
    ''' <summary>
    ''' With 246 × 201 = 49,446 integers each, the four two-dimensional Mem arrays hold about 198 KB
    ''' apiece, about 791 KB together.
    ''' </summary>
    Dim ch_Teki1_1_Mem_Px(245, 200) As Integer
    Dim ch_Teki1_1_Mem_Py(245, 200) As Integer
    '爆発エフェクトのデ-タ
    Dim ch_Teki1_1_Bakuhatuen1_1_0_x(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_y(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dx(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dy(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dr(245, 64) As Double
    Dim ch_Teki1_1_Bakuhatuen1_1_0_drt(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_acnt(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_active(245, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_cnt(245) As Integer

    ''' <summary>
    ''' 17 slots per enemy, indexes 0 to 16, plus one count per enemy. The _1 set below repeats this
    ''' layout field for field.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_x(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_y(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_dx(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_dy(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_dr(245, 16) As Double
    Dim ch_Teki1_1_M_Val1_1_0_drt(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_acnt(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_bonbon(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_bonbon_cnt(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_active(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_cnt(245) As Integer

    Dim ch_Teki1_1_M_Val1_1_1_x(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_y(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_dx(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_dy(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_dr(245, 16) As Double
    Dim ch_Teki1_1_M_Val1_1_1_drt(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_acnt(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_bonbon(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_bonbon_cnt(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_active(245, 16) As Integer
    Dim ch_Teki1_1_M_Val1_1_1_cnt(245) As Integer
    '敵の爆発エフェクトのデ-タ
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_x(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_y(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_dx(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_dy(245, 16, 16) As Integer
    ''' <summary>
    ''' Unlike its sibling arrays, this one has only two dimensions. It holds one value per enemy
    ''' and set, not one per effect slot.
    ''' </summary>
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_dr(245, 16) As Double
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_drt(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_acnt(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_bonbon(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_bonbon_cnt(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_active(245, 16, 16) As Integer
    Dim ch_Teki1_1_M_Bakuhatuen1_1_0_cnt(245, 16) As Integer

    ''' <summary>
    ''' 60 slots per enemy, indexes 0 to 59, with the same ten-field layout as the other per-enemy
    ''' bullet tables.
    ''' </summary>
    Dim ch_Teki1_1_V1_10_Val0_0_0_x(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_y(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_dx(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_dy(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_dr(245, 59) As Double
    Dim ch_Teki1_1_V1_10_Val0_0_0_drt(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_acnt(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_bonbon(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_bonbon_cnt(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_active(245, 59) As Integer
    Dim ch_Teki1_1_V1_10_Val0_0_0_cnt(245) As Integer

    ''' <summary>
    ''' Each of the 246 enemies has 72 slots, which gives 246 × 72 = 17,712 entries per array. x and
    ''' y are whole pixels, because the move routine rounds each step with CInt before adding it.
    ''' </summary>
    Dim ch_Teki1_1_V_En_Val1_1_0_x(245, 71) As Integer
    Dim ch_Teki1_1_V_En_Val1_1_0_y(245, 71) As Integer
    ''' <summary>
    ''' dx and dy are speeds per axis, not a vector. The move routine multiplies dx by Cos(dr) and
    ''' dy by Sin(dr). At dr = π with dx = dy = 10, x drops by 10 each frame, while 10 × Sin(π) is
    ''' about 1e−15 and rounds to 0, so y does not change.
    ''' </summary>
    Dim ch_Teki1_1_V_En_Val1_1_0_dx(245, 71) As Integer
    Dim ch_Teki1_1_V_En_Val1_1_0_dy(245, 71) As Integer
    ''' <summary>
    ''' The heading in radians, read through Cos and Sin each frame. Stage 3 and 7 enemies 0–6 and
    ''' 43–45 overwrite it once when they re-aim.
    ''' </summary>
    Dim ch_Teki1_1_V_En_Val1_1_0_dr(245, 71) As Double
    ''' <summary>
    ''' Only the re-aim branch of the move routine advances this, and only for stage 3 or 7 and
    ''' enemies 0–6 or 43–45. It adds 1 per frame, re-aims when it reaches 12 and is held at 361
    ''' from 360 on. In every other case the move routine leaves it alone.
    ''' </summary>
    Dim ch_Teki1_1_V_En_Val1_1_0_drt(245, 71) As Integer
    Dim ch_Teki1_1_V_En_Val1_1_0_acnt(245, 71) As Integer
    Dim ch_Teki1_1_V_En_Val1_1_0_bonbon(245, 71) As Integer
    Dim ch_Teki1_1_V_En_Val1_1_0_bonbon_cnt(245, 71) As Integer
    ''' <summary>
    ''' 1 means the slot moves and can hit the player. The move routine sets 0 when the slot crosses
    ''' a screen margin, and at the same moment it zeroes dx and dy and parks x and y.
    ''' </summary>
    Dim ch_Teki1_1_V_En_Val1_1_0_active(245, 71) As Integer
    ''' <summary>
    ''' One counter per enemy. SetTeki1_1_V_En_Val1_1_0 adds 1 before it checks the thresholds, so
    ''' the first call makes it 1, and in stage 1 the first group fires on the fourth call.
    ''' </summary>
    Dim ch_Teki1_1_V_En_Val1_1_0_cnt(245) As Integer

    ''' <summary>
    ''' 36 ring slots per enemy, 246 × 36 = 8,856 entries per array. InitTeki1_1_V36_Val0_0_0 parks
    ''' every slot, and PutTeki1_1_V36_Val0_0_0 fills one slot at a time.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_x(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_y(245, 35) As Integer
    ''' <summary>
    ''' PutTeki1_1_V36_Val0_0_0 sets both speeds to 10 for every slot it fills, and
    ''' InitTeki1_1_V36_Val0_0_0 sets them to 0.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_dx(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_dy(245, 35) As Integer
    ''' <summary>
    ''' PutTeki1_1_V36_Val0_0_0 computes this from the slot's own x and y. If the bullet centre is
    ''' level with the player's aim point and to its right, Atan2 returns 0, so slot 0 gets π/4
    ''' (45°) and slot 9 gets 45° − 90° = −45°.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_dr(245, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_0_drt(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_acnt(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_stf(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_bonbon(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_0_bonbon_cnt(245, 35) As Integer
    ''' <summary>
    ''' PutTeki1_1_V36_Val0_0_0 fills a slot only while this is 0, and InitTeki1_1_V36_Val0_0_0 sets
    ''' every slot back to 0.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_active(245, 35) As Integer
    ''' <summary>
    ''' InitTeki1_1_V36_Val0_0_0 zeroes this once per enemy, after that enemy's 36 slots.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_0_cnt(245) As Integer

    ''' <summary>
    ''' A second per-enemy 36-slot set with the same fields as the set above.
    ''' InitTeki1_1_V36_Val0_0_0 and PutTeki1_1_V36_Val0_0_0 write only the first set, not this one.
    ''' </summary>
    Dim ch_Teki1_1_V36_Val0_0_1_x(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_y(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_dx(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_dy(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_dr(245, 35) As Double
    Dim ch_Teki1_1_V36_Val0_0_1_drt(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_acnt(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_stf(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_bonbon(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_bonbon_cnt(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_active(245, 35) As Integer
    Dim ch_Teki1_1_V36_Val0_0_1_cnt(245) As Integer

    ''' <summary>
    ''' This table has 129 slots and no enemy dimension, so only one set exists at a time.
    ''' </summary>
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_x(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_y(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_dx(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_dy(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_dr(128) As Double
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_drt(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_acnt(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_bonbon(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_bonbon_cnt(128) As Integer
    Dim ch_Teki1_1_55_Bakuhatuen1_1_0_active(128) As Integer

    ''' <summary>
    ''' This table has 36 slots and no enemy dimension, unlike the per-enemy V36 tables above.
    ''' </summary>
    Dim ch_Teki1_1_55_V6_Val0_0_0_x(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_y(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_dx(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_dy(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_dr(35) As Double
    Dim ch_Teki1_1_55_V6_Val0_0_0_drt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_acnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_0_active(35) As Integer

    ''' <summary>
    ''' The V6 sets _1 to _3 repeat the _0 layout field for field, 36 slots each, so one slot index
    ''' refers to the same position in each set's ten arrays.
    ''' </summary>
    Dim ch_Teki1_1_55_V6_Val0_0_1_x(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_y(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_dx(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_dy(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_dr(35) As Double
    Dim ch_Teki1_1_55_V6_Val0_0_1_drt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_acnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_1_active(35) As Integer

    Dim ch_Teki1_1_55_V6_Val0_0_2_x(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_y(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_dx(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_dy(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_dr(35) As Double
    Dim ch_Teki1_1_55_V6_Val0_0_2_drt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_acnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_2_active(35) As Integer

    Dim ch_Teki1_1_55_V6_Val0_0_3_x(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_y(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_dx(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_dy(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_dr(35) As Double
    Dim ch_Teki1_1_55_V6_Val0_0_3_drt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_acnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V6_Val0_0_3_active(35) As Integer

    ''' <summary>
    ''' LW has two 36-slot sets with an extra stf field. TW and BW below have four sets each with
    ''' the same eleven fields. None of them has an enemy dimension.
    ''' </summary>
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_x(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_y(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_dr(35) As Double
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_0_active(35) As Integer

    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_x(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_y(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_dr(35) As Double
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_LW_Val0_0_1_active(35) As Integer

    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_x(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_y(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_dr(35) As Double
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_0_active(35) As Integer

    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_x(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_y(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_dr(35) As Double
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_1_active(35) As Integer

    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_x(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_y(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_dr(35) As Double
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_2_active(35) As Integer

    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_x(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_y(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_dr(35) As Double
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_TW_Val0_0_3_active(35) As Integer

    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_x(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_y(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_dr(35) As Double
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_0_active(35) As Integer

    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_x(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_y(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_dr(35) As Double
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_1_active(35) As Integer

    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_x(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_y(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_dr(35) As Double
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_2_active(35) As Integer

    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_x(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_y(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_dx(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_dy(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_dr(35) As Double
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_drt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_acnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_stf(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_bonbon(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_bonbon_cnt(35) As Integer
    Dim ch_Teki1_1_55_V36_BW_Val0_0_3_active(35) As Integer
    '自機のアイテムのためのデ－タ
    Dim ch_Item1_1_Jiki1_1_Speed As Integer = 0
    ''' <summary>
    ''' Each enemy slot has 9 item entries, indexes 0 to 8.
    ''' </summary>
    Dim ch_Item1_1_x(245, 8) As Integer
    ''' <summary>
    ''' Eleven arrays share the 246 × 9 shape, so one (enemy, item) pair lines up across all of
    ''' them, including Active2.
    ''' </summary>
    Dim ch_Item1_1_y(245, 8) As Integer
    Dim ch_Item1_1_dx(245, 8) As Integer
    Dim ch_Item1_1_dy(245, 8) As Integer
    Dim ch_Item1_1_cnt1_1(245, 8) As Integer
    Dim ch_Item1_1_cn1_1(245, 8) As Integer
    Dim ch_Item1_1_dr1_1(245, 8) As Integer
    Dim ch_Item1_1_acnt(245, 8) As Integer
    Dim ch_Item1_1_acn(245, 8) As Integer
    Dim ch_Item1_1_Active(245, 8) As Integer
    Dim ch_Item1_1_Active2(245, 8) As Integer 'CoinItemu　用
    ''' <summary>
    ''' There are 40 slots, indexes 0 to 39, shared by the seven Ob arrays.
    ''' </summary>
    Dim ch_Lock_Layer0_0_5_Ob_Active(39) As Integer
    Dim ch_Lock_Layer0_0_5_Ob_Px(39) As Integer
    Dim ch_Lock_Layer0_0_5_Ob_Py(39) As Integer
    Dim ch_Lock_Layer0_0_5_Ob_Dx(39) As Integer
    Dim ch_Lock_Layer0_0_5_Ob_Dy(39) As Integer
    Dim ch_Lock_Layer0_0_5_Ob_Mrt1_1(39) As Integer
    Dim ch_Lock_Layer0_0_5_Ob_Mr1_1(39) As Integer
    ''' <summary>
    ''' Two 36-slot sets with no enemy dimension and no stf field. Their ten arrays match the 55_V6
    ''' tables in layout.
    ''' </summary>
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_x(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_y(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_dx(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_dy(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_dr(35) As Double
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_drt(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_acnt(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_bonbon(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_bonbon_cnt(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_0_active(35) As Integer

    ''' <summary>
    ''' The second set repeats the layout of the first, so one slot index refers to the same
    ''' position in both.
    ''' </summary>
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_x(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_y(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_dx(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_dy(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_dr(35) As Double
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_drt(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_acnt(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_bonbon(35) As Integer
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_bonbon_cnt(35) As Integer
    ''' <summary>
    ''' Like every array in this region, this one starts all zeros, so every slot of this set reads
    ''' as inactive until something sets it to 1.
    ''' </summary>
    Dim ch_Lock_Layer_Ob_V6_Val0_0_1_active(35) As Integer

#End Region

    ''' <summary>
    ''' Every array declared above is allocated by its field initializer when the form is
    ''' constructed, before InitializeComponent runs. Together they take more than 20 MB.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
