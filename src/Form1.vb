Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Runtime.InteropServices   '追加(8/17)


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "





    Public ch_Back0_0_0_Dx As Integer
    Public ch_Back1_0_0_Px As Integer
    Public ch_Back1_0_0_Py As Integer
    Public ch_Back1_0_0_Dx As Integer
    Public ch_Back1_0_0_Dy As Integer
    Public ch_Back2_0_0_Px As Integer
    Public ch_Back2_0_0_Py As Integer
    Public ch_Back2_0_0_Dx As Integer
    Public ch_Back2_0_0_Dy As Integer
    Public ch_Back0_0_0_Px As Integer
    Public ch_Back0_0_0_Py As Integer
    Public ch_Back0_0_0_Dy As Integer

    Public AutoPlay_Jiki1_1_Cmt As Integer 'プレイヤー_１自動操縦指令カウント
    Public AutoPlay_Jiki1_1_Cm As Integer  'プレイヤー_１自動操縦指令
    Public AutoPlay_Jiki1_1_Drt1 As Integer  '目標方向計算
    Public AutoPlay_Jiki1_1_Dr1 As Double    '目標方向数字
    Public AutoPlay_Jiki1_1_Drt2 As Integer  '目標方向計算
    Public AutoPlay_Jiki1_1_Dr2 As Double    '目標方向数字

    '*プレイヤー１用*
    Public Const ch_Jiki1_1_Replay_MAX As Integer = 240000

    'ｼｮｯﾄ１
    'キャラ_自機_０１_ｼｮｯﾄ１_１ リプレイ用 
    'ｼｮｯﾄ２
    'キャラ_自機_０１_ｼｮｯﾄ１_２ リプレイ用 
    'ｼｮｯﾄ３
    'キャラ_自機_０１_ｼｮｯﾄ１_３ リプレイ用 
    'ｼｮｯﾄ４
    'キャラ_自機_０１_ｼｮｯﾄ１_４ リプレイ用 
    'ｼｮｯﾄ５
    'キャラ_自機_０１_ｼｮｯﾄ１_５ リプレイ用 
    'ｼｮｯﾄ６
    'キャラ_自機_０１_ｼｮｯﾄ１_６ リプレイ用 
    'ｼｮｯﾄ７
    'キャラ_自機_０１_ｼｮｯﾄ１_７ リプレイ用 
    'ﾚｰｻﾞｰ１_１
    'キャラ_自機_０１_Jﾚｰｻﾞｰ_１ リプレイ用 

    'キャラ_自機_０１ リプレイ用 
    'キャラ_自機_０１
    Public ch_Jiki1_1_Px As Integer           'ｷｬﾗ_自機1_1_位置x
    Public ch_Jiki1_1_Py As Integer           'ｷｬﾗ_自機1_1_位置y
    Public ch_Jiki1_1_Dx As Integer           'ｷｬﾗ_自機1_1_機体状態
    Public ch_Jiki1_1_Dy As Integer           'ｷｬﾗ_自機1_1_機体形態
    Public ch_Jiki1_1_Sx1_1 As Integer        'ｷｬﾗ_自機１_１_Sxy1_1
    Public ch_Jiki1_1_Sx1_2 As Integer        'ｷｬﾗ_自機１_１_Sxy1_2
    Public ch_Jiki1_1_Sy1_1 As Integer        'ｷｬﾗ_自機１_１_Sxy1_1
    Public ch_Jiki1_1_Sy1_2 As Integer        'ｷｬﾗ_自機１_１_Sxy1_2
    Public ch_Jiki1_1_Acnt As Integer         'ｷｬﾗ_自機1_1_ｶｳﾝﾄ
    Public ch_Jiki1_1_Acn As Integer          'ｷｬﾗ_自機1_1_ｶｳﾝﾄ比較用
    Public ch_Jiki1_1_BkfCt1_1 As Integer     'ｷｬﾗ_自機1_1_爆発絵柄
    Public ch_Jiki1_1_BkfCnt1_1 As Integer    'ｷｬﾗ_自機1_1_爆発消去カウント
    Public ch_Jiki1_1_BonBon As Integer       '敵_自機1_1_接触判定
    Public ch_Jiki1_1_BonBon_Cnt As Integer   '敵_自機1_1_接触判定後天滅カウント
    Public ch_Jiki1_1_Active As Integer       'ｷｬﾗ_自機1_1_生存状態

    '*プレイヤー１用*
    'ｼｮｯﾄ１***************************************************
    'キャラ_自機_０１_ｼｮｯﾄ１_１
    '連射時自機座標を木枯らし状に表示する***************************
    ''' <summary>
    ''' This is one value shared by every shot of this type, while the arrays beside it hold one
    ''' entry per shot.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_1_Y座標ｵﾌｾｯﾄ初期値
    ''' <summary>
    ''' This is likewise a single step value for all shots of this type, not a per-shot value.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_1_Y座標ｵﾌｾｯﾄ増加値
    ''' <summary>
    ''' If used as an array bound, 9 gives ten slots, indexes 0 to 9. A loop written To MAX visits
    ''' all ten, while one written To MAX - 1 skips the last.
    ''' </summary>
    Public Const ch_Jiki1_1_Shot1_1_MAX As Integer = 9
    'キャラ_自機_０１_ｼｮｯﾄ１_１状態別変数
    'ｼｮｯﾄタイマー_螺旋
    ''' <summary>
    ''' As a bound, 6 gives seven slots, indexes 0 to 6.
    ''' </summary>
    Public Const ch_Jiki1_1_Stb1_1_Shot1_1_MAX As Integer = 6
    'ｼｮｯﾄ２***************************************************
    'キャラ_自機_０１_ｼｮｯﾄ1_2
    '連射時自機座標を木枯らし状に表示する***************************
    Public ch_Jiki1_1_Shot1_2_Py_Ft As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_2_Y座標ｵﾌｾｯﾄ初期値
    Public ch_Jiki1_1_Shot1_2_Py_St As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_2_Y座標ｵﾌｾｯﾄ増加値
    Public Const ch_Jiki1_1_Shot1_2_MAX As Integer = 9
    'キャラ_自機_０１_ｼｮｯﾄ1_2状態別変数
    'ｼｮｯﾄタイマー_螺旋
    Public Const ch_Jiki1_1_Stb1_1_Shot1_2_MAX As Integer = 6
    'ｼｮｯﾄ３***************************************************
    'キャラ_自機_０１_ｼｮｯﾄ1_3  L
    '連射時自機座標を木枯らし状に表示する***************************
    Public ch_Jiki1_1_Shot1_3_Py_Ft As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_3_Y座標ｵﾌｾｯﾄ初期値
    Public ch_Jiki1_1_Shot1_3_Py_St As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_3_Y座標ｵﾌｾｯﾄ増加値
    Public Const ch_Jiki1_1_Shot1_3_MAX As Integer = 9
    'キャラ_自機_０１_ｼｮｯﾄ1_3状態別変数
    'ｼｮｯﾄタイマー_螺旋
    Public Const ch_Jiki1_1_Stb1_1_Shot1_3_MAX As Integer = 6
    'ｼｮｯﾄ４***************************************************
    'キャラ_自機_０１_ｼｮｯﾄ1_4 u
    '連射時自機座標を木枯らし状に表示する***************************
    Public ch_Jiki1_1_Shot1_4_Py_Ft As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_4_Y座標ｵﾌｾｯﾄ初期値
    Public ch_Jiki1_1_Shot1_4_Py_St As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_4_Y座標ｵﾌｾｯﾄ増加値
    ''' <summary>
    ''' This bound is larger than those of the other regular shots: 49 gives fifty slots, indexes 0
    ''' to 49.
    ''' </summary>
    Public Const ch_Jiki1_1_Shot1_4_MAX As Integer = 49
    'キャラ_自機_０１_ｼｮｯﾄ1_4状態別変数
    'ｼｮｯﾄタイマー_螺旋
    Public Const ch_Jiki1_1_Stb1_1_Shot1_4_MAX As Integer = 6
    'ｼｮｯﾄ５***************************************************
    'キャラ_自機_０１_ｼｮｯﾄ1_5  R
    '連射時自機座標を木枯らし状に表示する***************************
    Public ch_Jiki1_1_Shot1_5_Py_Ft As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_5_Y座標ｵﾌｾｯﾄ初期値
    Public ch_Jiki1_1_Shot1_5_Py_St As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_5_Y座標ｵﾌｾｯﾄ増加値
    Public Const ch_Jiki1_1_Shot1_5_MAX As Integer = 9
    'キャラ_自機_０１_ｼｮｯﾄ1_5状態別変数
    'ｼｮｯﾄタイマー_螺旋
    Public Const ch_Jiki1_1_Stb1_1_Shot1_5_MAX As Integer = 6
    'ｼｮｯﾄ６***************************************************
    'キャラ_自機_０１_ｼｮｯﾄ1_6 爆弾
    '連射時自機座標を木枯らし状に表示する***************************
    Public ch_Jiki1_1_Shot1_6_Py_Ft As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_6_Y座標ｵﾌｾｯﾄ初期値
    Public ch_Jiki1_1_Shot1_6_Py_St As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_6_Y座標ｵﾌｾｯﾄ増加値
    Public Const ch_Jiki1_1_Shot1_6_MAX As Integer = 9
    'キャラ_自機_０１_ｼｮｯﾄ1_6状態別変数
    'ｼｮｯﾄタイマー_爆弾
    Public Const ch_Jiki1_1_Stb1_1_Shot1_6_MAX As Integer = 6
    'ｼｮｯﾄ７***************************************************
    'キャラ_自機_０１_ｼｮｯﾄ1_7 レーザー
    '連射時自機座標を木枯らし状に表示する***************************
    Public ch_Jiki1_1_Shot1_7_Py_Ft As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_7_Y座標ｵﾌｾｯﾄ初期値
    Public ch_Jiki1_1_Shot1_7_Py_St As Integer        'ｼｮｯﾄ_自機1_1_ｼｮｯﾄ1_7_Y座標ｵﾌｾｯﾄ増加値
    ''' <summary>
    ''' 79 gives eighty slots, indexes 0 to 79.
    ''' </summary>
    Public Const ch_Jiki1_1_Shot1_7_MAX As Integer = 79
    'キャラ_自機_０１_ｼｮｯﾄ1_7状態別変数
    'ｼｮｯﾄタイマー_レーザー
    Public Const ch_Jiki1_1_Stb1_1_Shot1_7_MAX As Integer = 6

    'ラインの座標*****************************

    'ｼｮｯﾄ跳ね返り x,yのみ
    'キャラ_自機_０１_ｼｮｯﾄ_レーザー_跳ね返り用
    ''' <summary>
    ''' 6 gives seven slots, indexes 0 to 6. It is a separate constant from the shot Stb bounds, so
    ''' changing one does not change the other.
    ''' </summary>
    Public Const ch_Jiki1_1_Stb1_1_RayShot1_1_MAX As Integer = 6
    'ﾛｯｸｵﾝﾏｰｸ１_１
    'シンプル爆発エフェクト
    ''' <summary>
    ''' This is a single comparison count shared by the whole effect pool, not one count per effect.
    ''' </summary>
    Public ch_Jiki1_1_Bakuhatuen1_1_0_cnt As Integer  '比較カウント
    ''' <summary>
    ''' 64 gives sixty-five slots, indexes 0 to 64.
    ''' </summary>
    Public Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX As Integer = 64
    'キャラ_敵_０１ テストデータ x,y,カウントのみ
    ''' <summary>
    ''' 245 gives 246 slots, indexes 0 to 245. Every per-enemy array in this block must be sized to
    ''' the same bound so that one index addresses the same enemy in all of them.
    ''' </summary>
    Public Const ch_Teki1_1_MAX As Integer = 245
    'ﾀｲﾌﾟ_敵1_1状態別変数0_0
    'キャラ_敵_０１_ｸﾞﾙｰﾌﾟ0_ｺｰﾅｰ0ｼｰﾝ0_M_Val1_1_0 テストデータ x,y,カウントのみ
    '暫定論理　Val_0はX,Y移動と固定移動及び発射を行う
    Public Const ch_Teki1_1_M_Val1_1_0_MAX As Integer = 16 'M_Valの最大
    '0_MAX値は自機発生で表示は無し
    ''' <summary>
    ''' This bound is a separate constant with the same value 16 as the one above. Changing one
    ''' leaves the other, and any arrays sized by it, unchanged.
    ''' </summary>
    Public Const ch_Teki1_1_M_Val1_1_1_MAX As Integer = 16 'M_Valの最大
    ''' <summary>
    ''' 71 gives seventy-two slots, indexes 0 to 71.
    ''' </summary>
    Public Const ch_Teki1_1_V_Val1_1_0_MAX As Integer = 71
    'ボスシーン_自機別Valkey管理
    'キャラ_ボス_抽象名1 テストデータ x,y,カウントのみ
    '暫定論理　Val_0はX,Y移動と固定移動及び発射を行う
    ''' <summary>
    ''' 9 gives ten slots, indexes 0 to 9.
    ''' </summary>
    Public Const ch_Teki1_1_V4_1_Val0_0_0_MAX As Integer = 9

    'シンプル爆発エフェクト
    ''' <summary>
    ''' This bound has the same value 64 as the player's effect pool but is a separate constant, so
    ''' either can change without affecting the other.
    ''' </summary>
    Public Const ch_Teki1_1_Bakuhatuen1_1_0_MAX As Integer = 64

    'キャラ_アイテム_０１ テストデータ x,y,カウントのみ
    ''' <summary>
    ''' 8 gives nine slots, indexes 0 to 8.
    ''' </summary>
    Public Const ch_Item1_1_MAX As Integer = 8
    'ゲームスタートテロップ****************************
    Public ch_GameStart1_1_Px As Integer           'シーン_タイトル1_1_1_1 位置x座標値
    Public ch_GameStart1_1_Py As Integer           'シーン_タイトル1_1_1_1 位置y座標値
    Public ch_GameStart1_1_Dx As Integer           'シーン_タイトル1_1_1_1 移動ｘ座標値
    Public ch_GameStart1_1_Dy As Integer           'シーン_タイトル1_1_1_1 移動ｙ座標値
    Public ch_GameStart1_1_Acnt As Integer       'シーン_タイトル1_1_1_1 カウント
    Public ch_GameStart1_1_Acn As Integer        'シーン_タイトル1_1_1_1 比較用カウント
    'Warningテロップ****************************
    Public ch_Warning1_1_Px As Integer           'シーン_Warning1_1_1_1 位置x座標値
    Public ch_Warning1_1_Py As Integer           'シーン_Warning1_1_1_1 位置y座標値
    Public ch_Warning1_1_Dx As Integer           'シーン_Warning1_1_1_1 移動ｘ座標値
    Public ch_Warning1_1_Dy As Integer           'シーン_Warning1_1_1_1 移動ｙ座標値
    Public ch_Warning1_1_Acnt As Integer       'シーン_Warning1_1_1_1 カウント
    Public ch_Warning1_1_Acn As Integer        'シーン_タイトル1_1_1_1 比較用カウント
    'GameClearテロップ****************************
    Public ch_GameClear1_1_Px As Integer           'シーン_GameClear1_1_1_1 位置x座標値
    Public ch_GameClear1_1_Py As Integer           'シーン_GameClear1_1_1_1 位置y座標値
    Public ch_GameClear1_1_Dx As Integer           'シーン_GameClear1_1_1_1 移動ｘ座標値
    Public ch_GameClear1_1_Dy As Integer           'シーン_GameClear1_1_1_1 移動ｙ座標値
    Public ch_GameClear1_1_Acnt As Integer       'シーン_GameClear1_1_1_1 カウント
    Public ch_GameClear1_1_Acn As Integer        'シーン_GameClear1_1_1_1 比較用カウント
    'GameOverテロップ****************************
    Public ch_GameOver1_1_Px As Integer           'シーン_タイトル1_1_1_1 位置x座標値
    Public ch_GameOver1_1_Py As Integer           'シーン_タイトル1_1_1_1 位置y座標値
    Public ch_GameOver1_1_Dx As Integer           'シーン_タイトル1_1_1_1 移動ｘ座標値
    Public ch_GameOver1_1_Dy As Integer           'シーン_タイトル1_1_1_1 移動ｙ座標値
    Public ch_GameOver1_1_Acnt As Integer       'シーン_タイトル1_1_1_1 カウント
    Public ch_GameOver1_1_Acn As Integer        'シーン_タイトル1_1_1_1 比較用カウント
    'スタッフロールテロップ****************************
    Public ch_StaffRoll1_1_Px As Integer           'シーン_スタッフタイトル1_1_1_1 位置x座標値
    Public ch_StaffRoll1_1_Py As Integer           'シーン_スタッフタイトル1_1_1_1 位置y座標値
    Public ch_StaffRoll1_1_Dx As Integer           'シーン_スタッフタイトル1_1_1_1 移動ｘ座標値
    Public ch_StaffRoll1_1_Dy As Integer           'シーン_スタッフタイトル1_1_1_1 移動ｙ座標値


    'コントロールの宣言
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PicOnScreen1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle01 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle02 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack0_0_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_0_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack2_0_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack3_0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack4_0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack0_0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1yg As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picSflh1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picSflh1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picSflh1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picFlhst1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picFlw1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picFlw1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picFlw1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picFlhst2_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picSflhv1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picSflhv1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picFbom1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_10 As System.Windows.Forms.PictureBox
    Friend WithEvents picZbak5b As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_7 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_8o As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_9 As System.Windows.Forms.PictureBox
    Friend WithEvents picJ_L_1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJ_L_1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picJ_L_1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygy As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygb As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygr_s As System.Windows.Forms.PictureBox
    Friend WithEvents picLockMk1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki2_0_11 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_11 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki2_0_12 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygg As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygg_l As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1yg_h As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki2_0_13 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki2_0_14 As System.Windows.Forms.PictureBox
    Friend WithEvents picVal15 As System.Windows.Forms.PictureBox
    Friend WithEvents picItem1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1_Kou1_1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picZsBon_h13 As System.Windows.Forms.PictureBox
    Friend WithEvents picZsBon_h14 As System.Windows.Forms.PictureBox
    Friend WithEvents picKiroku0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picKiti0_0_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picRanking0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_0_12 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki2_0_15 As System.Windows.Forms.PictureBox
    Friend WithEvents picFlhst1_2g As System.Windows.Forms.PictureBox
    Friend WithEvents picSflh1_0g As System.Windows.Forms.PictureBox
    Friend WithEvents picSflh1_1g As System.Windows.Forms.PictureBox
    Friend WithEvents picSflh1_2g As System.Windows.Forms.PictureBox
    Friend WithEvents picGameStart1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picWarning1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picGameClear1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picGameOver1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picNextStage1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picNextStage1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picLayerImage1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picCd_Im_0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picCd_Im_0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picCd_Im_0_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picCd_Im_0_4 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Stage5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StageAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen360480ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen480640ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen576768ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen8001067ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen480360ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen640480ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen800600ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen960720ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Screen1034776ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayStyleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockMarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockLaserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeedUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MutekiModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MousePlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BGMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnemyBakuenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BladeCircleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer15ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer25ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer35ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    '***************************************************
#End Region

End Class
