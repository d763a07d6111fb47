<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '***************************************
    ' 宣言
    '    グローバル変数
    '   <共通>

    'p   共通

    ' *** 背景
    '   背景0
    Public ch_Back0_0_0_Px As Integer
    ''' <summary>
    ''' Every Public Integer field in this class starts at 0 when Form1 is constructed, so any code
    ''' that reads Py, Dx or Dy before assigning them gets 0 rather than an error.
    ''' </summary>
    Public ch_Back0_0_0_Py As Integer
    Public ch_Back0_0_0_Dx As Integer
    Public ch_Back0_0_0_Dy As Integer
    ''' <summary>
    ''' The _0_1 group repeats the four-field layout of _0_0; these are separate named fields, not
    ''' an array, so each group must be set field by field and cannot be reached by an index in a
    ''' loop.
    ''' </summary>
    Public ch_Back0_0_1_Px As Integer
    Public ch_Back0_0_1_Py As Integer
    Public ch_Back0_0_1_Dx As Integer
    Public ch_Back0_0_1_Dy As Integer

    ''' <summary>
    ''' _0_2 and _0_3 keep the same Px, Py, Dx, Dy order; adding a fifth field to one group does not
    ''' add it to the others, so groups that are meant to match must be edited together.
    ''' </summary>
    Public ch_Back0_0_2_Px As Integer
    Public ch_Back0_0_2_Py As Integer
    Public ch_Back0_0_2_Dx As Integer
    Public ch_Back0_0_2_Dy As Integer

    Public ch_Back0_0_3_Px As Integer
    Public ch_Back0_0_3_Py As Integer
    Public ch_Back0_0_3_Dx As Integer
    Public ch_Back0_0_3_Dy As Integer

    ''' <summary>
    ''' _00 and _0 are different identifiers, so ch_Back0_0_00_Px and ch_Back0_0_0_Px are two
    ''' separate fields; swapping one for the other still compiles and silently changes which group
    ''' is touched.
    ''' </summary>
    Public ch_Back0_0_00_Px As Integer
    Public ch_Back0_0_00_Py As Integer
    Public ch_Back0_0_00_Dx As Integer
    Public ch_Back0_0_00_Dy As Integer

    ''' <summary>
    ''' _9 is one more independent group with the same four fields; nothing in the declarations
    ''' links it to the _0 through _3 groups.
    ''' </summary>
    Public ch_Back0_0_9_Px As Integer
    Public ch_Back0_0_9_Py As Integer
    Public ch_Back0_0_9_Dx As Integer
    Public ch_Back0_0_9_Dy As Integer
    ' *** オートプレイ自機
    '  *** オートプレイ自機1_1
    Public AutoPlay_Jiki1_1_Cmt As Integer
    ''' <summary>
    ''' Cm and Cmt are both Integer, with a top value of 2,147,483,647; under VB's default overflow
    ''' checking, adding 1 past that raises OverflowException instead of wrapping to a negative
    ''' number.
    ''' </summary>
    Public AutoPlay_Jiki1_1_Cm As Integer           'ｋカウント
    'm  オートプレイ自機1-1-1
    Public AutoPlay_Jiki1_1_Drt1 As Integer            'ドリームタイプ
    ''' <summary>
    ''' If this value is an angle in degrees and goes to Math.Sin or Math.Cos, it must first be
    ''' multiplied by Math.PI / 180, since those take radians. For example, 90 becomes about 1.5708.
    ''' </summary>
    Public AutoPlay_Jiki1_1_Dr1 As Double            '度数
    'm  オートプレイ自機1-1-2
    Public AutoPlay_Jiki1_1_Drt2 As Integer            'ドリームタイプ
    ''' <summary>
    ''' Dr2 is Double while Drt2 is Integer, so Dr2 can hold 22.5; when a Double goes into an
    ''' Integer, VB rounds halves to even, so 22.5 becomes 22 and 23.5 becomes 24.
    ''' </summary>
    Public AutoPlay_Jiki1_1_Dr2 As Double            '度数


    ' *** 自機
    'p *** 自機1_1_2
    Public ch_Jbk1_1_Px As Integer
    ''' <summary>
    ''' The Jbk group uses the same Px, Py, Dx, Dy pattern as the background groups, but it is kept
    ''' apart from the Jiki fields further down, so moving one does not move the other.
    ''' </summary>
    Public ch_Jbk1_1_Py As Integer
    Public ch_Jbk1_1_Dx As Integer
    Public ch_Jbk1_1_Dy As Integer

    ''' <summary>
    ''' The four Rt1 fields share one label but hold separate values; writing Rt1_1 leaves Rt1_2
    ''' through Rt1_4 unchanged.
    ''' </summary>
    Public ch_Jbk1_1_Rt1_1 As Integer       'ローテーション１
    Public ch_Jbk1_1_Rt1_2 As Integer       'ローテーション１
    Public ch_Jbk1_1_Rt1_3 As Integer       'ローテーション１
    Public ch_Jbk1_1_Rt1_4 As Integer       'ローテーション１

    ''' <summary>
    ''' BkfCnt1_1 and BkfCn1_1 differ by one letter but are two distinct counters, so take care to
    ''' update the intended one.
    ''' </summary>
    Public ch_Jbk1_1_BkfCnt1_1 As Integer       'バクハツカウント
    Public ch_Jbk1_1_BkfCn1_1 As Integer        'バクハツamise
    ''' <summary>
    ''' Active is an Integer, not a Boolean; if True is assigned to it, VB stores -1, so a test such
    ''' as Active = 1 would not match a value written as True.
    ''' </summary>
    Public ch_Jbk1_1_Active As Integer          'アクティブ

    '*** 自機リプレイメモリー
    'p  自機ショット

    Public ch_Jiki1_1_Px As Integer
    Public ch_Jiki1_1_Py As Integer
    Public ch_Jiki1_1_Dx As Integer
    Public ch_Jiki1_1_Dy As Integer
    ''' <summary>
    ''' The four Sx/Sy fields carry the same trailing label but are independent; each must be
    ''' recomputed by its own assignment whenever the values they derive from change.
    ''' </summary>
    Public ch_Jiki1_1_Sx1_1 As Integer '相対事前計算１＿１
    Public ch_Jiki1_1_Sx1_2 As Integer '相対事前計算１＿１
    Public ch_Jiki1_1_Sy1_1 As Integer '相対事前計算１＿１
    Public ch_Jiki1_1_Sy1_2 As Integer '相対事前計算１＿１
    Public ch_Jiki1_1_Acnt As Integer
    ''' <summary>
    ''' Acnt and Acn are separate Integer fields that both start at 0; nothing in the declarations
    ''' ties one to the other.
    ''' </summary>
    Public ch_Jiki1_1_Acn As Integer

    Public ch_Jiki1_1_BkfCt1_1 As Integer
    Public ch_Jiki1_1_BkfCnt1_1 As Integer
    ''' <summary>
    ''' BonBon and BonBon_Cnt are separate fields; setting one does not reset or update the other.
    ''' </summary>
    Public ch_Jiki1_1_BonBon As Integer
    Public ch_Jiki1_1_BonBon_Cnt As Integer
    'p ＊＊＊ACTIVE＊＊＊
    Public ch_Jiki1_1_Active As Integer         'アクティブ
    '*自機ショット

    ''' <summary>
    ''' This single counter sits next to arrays of ch_Jiki1_1_Bakuhatuen1_1_0_MAX, which is 160. Any
    ''' value used as an index into them has to stay within that bound.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_cnt As Integer
    ''' <summary>
    ''' As a Const, 160 is copied into every place that uses it when the code is compiled, so
    ''' changing it takes effect only after a rebuild; the counter above stays a plain variable with
    ''' no limit of its own.
    ''' </summary>
    Public Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX As Integer = 160
    '***弾１_１_０_ＭＡＸ＊＊＊＊
    '*自機ショット
    '****自機ショット名１_１ｗｔ１_１**
    Public Const ch_Jiki1_1_Shot1_1_3Wt1_1_MAX As Integer = 47
    ''' <summary>
    ''' Py_Ft and Py_St are plain Integers beside the constant 47; if 47 serves as a ReDim or For
    ''' ... To upper bound, it covers 48 positions, 0 through 47.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_3Wt1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_3Wt1_1_Py_St As Integer
    'p *** 自機ショット 自機1_1ショット1_1スタッフ1_1
    Public Const ch_Jiki1_1_Stb1_1_Shot1_1_3Wt1_1_MAX As Integer = 7
    'p *** 自機ショット
    '****自機ショット名１_１ｗｔ１_１**
    Public Const ch_Jiki1_1_Shot1_1_5Wt1_1_MAX As Integer = 79
    ''' <summary>
    ''' With 79 as an upper bound there are 80 positions, 0 through 79, which is 32 more than the
    ''' 3Wt set above.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_5Wt1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_5Wt1_1_Py_St As Integer
    'p *** 自機ショット 自機1_1ショット1_1スタッフ1_1
    Public Const ch_Jiki1_1_Stb1_1_Shot1_1_5Wt1_1_MAX As Integer = 7
    'p *** 自機ショット
    '****自機ショット名１_１ｗｔ１_１**
    Public Const ch_Jiki1_1_Shot1_1_7Wt1_1_MAX As Integer = 111
    ''' <summary>
    ''' With 111 as an upper bound there are 112 positions, 0 through 111; the three shot maximums
    ''' 47, 79 and 111 rise in steps of 32.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_7Wt1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_7Wt1_1_Py_St As Integer
    'p *** 自機ショット 自機1_1ショット1_1スタッフ1_1
    Public Const ch_Jiki1_1_Stb1_1_Shot1_1_7Wt1_1_MAX As Integer = 7

    'p *** lay自機1-1
    'p *** RayShot自機1-1
    'p *** ステックバー自機1-1-1
    '*** バーステックRayShot自機1-1-1
    Public Const ch_Jiki1_1_Stb1_1_RayShot1_1_MAX As Integer = 7
    'p *** ロック自機1-1
    ' *** テキ判定
    'p *** テキ爆炎　1_1

    '*Ｅ1_1Ｖａｌ1_1_1
    '*テキ事前計算
    '*カウント
    ''' <summary>
    ''' A Const is put in as a literal wherever it is used, ReDim bounds included. ReDim
    ''' a(ch_Teki1_1_MAX) gives 246 slots, index 0 through 245.
    ''' </summary>
    Public Const ch_Teki1_1_MAX As Integer = 245
    '*TempPy
    'p *** テキ1_1　メモリー
    Public Const ch_Teki1_1_Mem_MAX As Integer = 200
    '*ma1(dr,dy　用）
    '***テキ爆炎　1_1
    Public Const ch_Teki1_1_Bakuhatuen1_1_0_MAX As Integer = 64

    ' *** テキ　1_1 ムーブ1_1_0
    Public Const ch_Teki1_1_M_Val1_1_0_MAX As Integer = 16
    'p *** テキ　1_1 ムーブ1_1_1 MAX
    Public Const ch_Teki1_1_M_Val1_1_1_MAX As Integer = 16
    '***テキ　1_1 ムーブ1_1_0　爆炎1_1_0**
    Public Const ch_Teki1_1_M_Bakuhatuen1_1_0_MAX As Integer = 16

    ' *** テキ　1_10 ベースID 0_0_0
    Public Const ch_Teki1_1_V1_10_Val0_0_0_MAX As Integer = 59


    '*ベースID1-1-En1-1ID0-0
    Public Const ch_Teki1_1_V_En_Val1_1_0_MAX As Integer = 71

    '*ベースID36-0-0テキ
    Public Const ch_Teki1_1_V36_Val0_0_0_MAX As Integer = 35

    '*ベースID36-0-1テキ
    Public Const ch_Teki1_1_V36_Val0_0_1_MAX As Integer = 35
    'p ＊＊＊ベース名１_１テキ 1_1 ID55 0_0_0　爆炎1_1_0
    Public ch_Teki1_1_55_Bakuhatuen1_1_0_cnt As Integer
    ''' <summary>
    ''' The E55 blast maximum of 128 is twice ch_Teki1_1_Bakuhatuen1_1_0_MAX (64); the two limits
    ''' are independent constants, not derived from each other.
    ''' </summary>
    Public Const ch_Teki1_1_55_Bakuhatuen1_1_0_MAX As Integer = 128
    ' ***　ベースオブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V6_Val0_0_0_cnt As Integer
    ''' <summary>
    ''' Each V6 maximum of 35 gives 36 positions, 0 through 35, when used as an upper bound; every
    ''' one of these cnt/MAX pairs is checked only where code compares the cnt to its MAX.
    ''' </summary>
    Public Const ch_Teki1_1_55_V6_Val0_0_0_MAX As Integer = 35
    ' ***　ベースオブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V6_Val0_0_1_cnt As Integer
    Public Const ch_Teki1_1_55_V6_Val0_0_1_MAX As Integer = 35
    ' *** ベースオブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V6_Val0_0_2_cnt As Integer
    Public Const ch_Teki1_1_55_V6_Val0_0_2_MAX As Integer = 35
    ' ***　ベースオブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V6_Val0_0_3_cnt As Integer
    Public Const ch_Teki1_1_55_V6_Val0_0_3_MAX As Integer = 35
    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_LW_Val0_0_0_cnt As Integer
    ''' <summary>
    ''' The LW pair follows the same cnt/MAX pattern, with 35 as the limit.
    ''' </summary>
    Public Const ch_Teki1_1_55_V36_LW_Val0_0_0_MAX As Integer = 35
    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_LW_Val0_0_1_cnt As Integer
    Public Const ch_Teki1_1_55_V36_LW_Val0_0_1_MAX As Integer = 35

    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_TW_Val0_0_0_cnt As Integer
    Public Const ch_Teki1_1_55_V36_TW_Val0_0_0_MAX As Integer = 35
    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_TW_Val0_0_1_cnt As Integer
    Public Const ch_Teki1_1_55_V36_TW_Val0_0_1_MAX As Integer = 35
    ''' <summary>
    ''' The _0_2 TW pair has no header line, unlike its neighbours, but it follows the same cnt/MAX
    ''' pattern with 35.
    ''' </summary>
    Public ch_Teki1_1_55_V36_TW_Val0_0_2_cnt As Integer
    Public Const ch_Teki1_1_55_V36_TW_Val0_0_2_MAX As Integer = 35

    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_TW_Val0_0_3_cnt As Integer
    Public Const ch_Teki1_1_55_V36_TW_Val0_0_3_MAX As Integer = 35

    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_BW_Val0_0_0_cnt As Integer
    Public Const ch_Teki1_1_55_V36_BW_Val0_0_0_MAX As Integer = 35
    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_BW_Val0_0_1_cnt As Integer
    Public Const ch_Teki1_1_55_V36_BW_Val0_0_1_MAX As Integer = 35
    ''' <summary>
    ''' The _0_2 BW pair likewise has no header and follows the same cnt/MAX pattern.
    ''' </summary>
    Public ch_Teki1_1_55_V36_BW_Val0_0_2_cnt As Integer
    Public Const ch_Teki1_1_55_V36_BW_Val0_0_2_MAX As Integer = 35

    'p ＊＊＊ベース１_１オブジェクト１_１敵　ID55 0_0_0
    Public ch_Teki1_1_55_V36_BW_Val0_0_3_cnt As Integer
    Public Const ch_Teki1_1_55_V36_BW_Val0_0_3_MAX As Integer = 35

    'p テキ　E55　レーザー1　自機
    Public ch_Teki1_1_E55_B_Laser1_1_Px As Integer
    ''' <summary>
    ''' The Laser1_1 group holds eight fields; acnt and acnt2 are separate counters, and Active is
    ''' an Integer, so the value -1 rule noted for the Jbk Active field applies here too.
    ''' </summary>
    Public ch_Teki1_1_E55_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_cnt As Integer
    'p テキ　E1_1バリエーション1_6_0　レーザー0_0自機
    Public ch_Teki1_1_E55_B_Laser1_6_0_Px As Integer
    ''' <summary>
    ''' Groups 1_6_0 through 1_6_5 are six copies of the eight-field laser layout; a change to how
    ''' one is laid out has to be repeated by hand in all six.
    ''' </summary>
    Public ch_Teki1_1_E55_B_Laser1_6_0_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_0_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_0_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_0_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_0_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_0_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_0_cnt As Integer

    Public ch_Teki1_1_E55_B_Laser1_6_1_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_1_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_1_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_1_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_1_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_1_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_1_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_1_cnt As Integer

    Public ch_Teki1_1_E55_B_Laser1_6_2_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_2_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_2_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_2_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_2_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_2_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_2_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_2_cnt As Integer

    Public ch_Teki1_1_E55_B_Laser1_6_3_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_3_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_3_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_3_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_3_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_3_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_3_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_3_cnt As Integer

    Public ch_Teki1_1_E55_B_Laser1_6_4_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_4_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_4_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_4_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_4_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_4_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_4_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_4_cnt As Integer

    Public ch_Teki1_1_E55_B_Laser1_6_5_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_5_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_5_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_5_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_5_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_5_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_5_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_6_5_cnt As Integer

    'p *** アイテム
    Public Const ch_Item1_1_MAX As Integer = 8


    ' *** ゲーム中使用
    ' *** スタート
    Public ch_GameStart1_1_Px As Integer
    ''' <summary>
    ''' The GameStart, Warning, GameClear and GameOver groups each pair Px, Py, Dx and Dy with Acnt
    ''' and Acn, all starting at 0.
    ''' </summary>
    Public ch_GameStart1_1_Py As Integer
    Public ch_GameStart1_1_Dx As Integer
    Public ch_GameStart1_1_Dy As Integer
    Public ch_GameStart1_1_Acnt As Integer
    Public ch_GameStart1_1_Acn As Integer

    Public ch_Warning1_1_Px As Integer
    Public ch_Warning1_1_Py As Integer
    Public ch_Warning1_1_Dx As Integer
    Public ch_Warning1_1_Dy As Integer
    Public ch_Warning1_1_Acnt As Integer
    Public ch_Warning1_1_Acn As Integer

    Public ch_GameClear1_1_Px As Integer
    Public ch_GameClear1_1_Py As Integer
    Public ch_GameClear1_1_Dx As Integer
    Public ch_GameClear1_1_Dy As Integer
    Public ch_GameClear1_1_Acnt As Integer
    Public ch_GameClear1_1_Acn As Integer

    Public ch_GameOver1_1_Px As Integer
    Public ch_GameOver1_1_Py As Integer
    Public ch_GameOver1_1_Dx As Integer
    Public ch_GameOver1_1_Dy As Integer
    Public ch_GameOver1_1_Acnt As Integer
    Public ch_GameOver1_1_Acn As Integer

    ''' <summary>
    ''' StaffRoll has only the four position fields and no Acnt or Acn, so code written for the
    ''' other screen groups cannot use those two names here.
    ''' </summary>
    Public ch_StaffRoll1_1_Px As Integer
    Public ch_StaffRoll1_1_Py As Integer
    Public ch_StaffRoll1_1_Dx As Integer
    Public ch_StaffRoll1_1_Dy As Integer

    ' *** 非表示レイヤー０-0-5
    Public Const ch_Lock_Layer_Ob_0_0_5_MAX As Integer = 39

    '   非表示　ベースオブジェクト
    '   ID=3,10,14,55
    '   *** 非表示　ベース　オブジェクト0_0　ID6_値0_0
    Public ch_Lock_Layer_Ob_V6_Val0_0_0_cnt As Integer
    ''' <summary>
    ''' The Lock_Layer V6 pairs use 35 as their limit, the same as the E55 V6 pairs, but they are
    ''' separate fields and constants.
    ''' </summary>
    Public Const ch_Lock_Layer_Ob_V6_Val0_0_0_MAX As Integer = 35
    '   *** 非表示　ベース　オブジェクト0_0　ID6_値0_0
    Public ch_Lock_Layer_Ob_V6_Val0_0_1_cnt As Integer
    Public Const ch_Lock_Layer_Ob_V6_Val0_0_1_MAX As Integer = 35

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field connects the Handles clauses that name it whenever a new object is
    ''' assigned to it; while it is Nothing, no handler runs for it.
    ''' </summary>
    Friend WithEvents Timer10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer15ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer25ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer35ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer45ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The JikiSuu items are Friend, so any code in the same assembly can reach them; reassigning
    ''' one moves its Handles connections to the new object.
    ''' </summary>
    Friend WithEvents JikiSuuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu9ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu500ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu1000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu50000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These menu item fields are all WithEvents, so each can drive its own Handles-based handler.
    ''' </summary>
    Friend WithEvents BgmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockMarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockLaserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeedUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MutekiModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MousePlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The game level items are declared like the others; each one is Nothing until an object is
    ''' assigned to it.
    ''' </summary>
    Friend WithEvents GameLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeryEasyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EasyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
