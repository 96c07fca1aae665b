Option Strict Off
Option Explicit On

Imports System.Math

''' <summary>
''' NotData (1.0E-10) is the value for a missing number. StrToVal returns it for blank text, and
''' Format2 prints it as spaces. Matching is exact, so a real value of exactly 1.0E-10 also counts
''' as missing.
''' </summary>
Module mdl変数

#Region "メンバー.運用"
    ''' <summary>
    ''' windowsAPI対策用定数
    ''' </summary>
    ''' <remarks>参考：New2\Common\定数.bas</remarks>
    Public Const PROCESS_QUERY_INFORMATION = &H400

    ''' <summary>
    ''' windowsAPI対策用関数
    ''' </summary>
    ''' <param name="hProcess"></param>
    ''' <param name="lpExitCode"></param>
    ''' <returns></returns>
    ''' <remarks>参考：New2\Common\端子専用.bas</remarks>
    Public Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As IntPtr, ByRef lpExitCode As Integer) As Integer
    ''' <summary>
    ''' windowsAPI対策用関数
    ''' </summary>
    ''' <param name="dwDesiredAccess"></param>
    ''' <param name="bInheritHandle"></param>
    ''' <param name="dwProcessId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As IntPtr
    ''' <summary>
    ''' windowsAPI対策用関数
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Declare Function GetDesktopWindow Lib "user32" () As Integer

    ''' <summary>
    ''' システムのバージョンを読み込む。2桁まで
    ''' </summary>
    ''' <remarks>古い土圧ファイルの読み込みを拒否する</remarks>
    Public SYSTEMVER As String

    ''' <summary>
    ''' データファイルのバージョン
    ''' </summary>
    ''' <remarks>参考：New2\Common\ファイル係数.bas</remarks>
    Public DFILEVER As Integer

    ''' <summary>
    ''' アプリケーションのパス
    ''' </summary>
    ''' <remarks></remarks>
    Public APPPATH As String

    ''' <summary>
    ''' 計算モジュールで使用するファイル名[フルパス]
    ''' </summary>
    ''' <remarks></remarks>
    Public DATAFILE As String
    ''' <summary>
    ''' 計算モジュールで使用するファイル名[フォルダーパス]
    ''' </summary>
    ''' <remarks></remarks>
    Public DATAPATH As String
    ''' <summary>
    ''' 計算モジュールで使われるファイル管理対策のフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public DataFlg As Integer

    ''' <summary>
    ''' 荷重面の辺長 画面描画のときにも用いる
    ''' </summary>
    ''' <remarks></remarks>
    Public LB As mdl構造体LB.LB_Para

    ''' <summary>
    ''' These arrays stay Nothing until Syokika sizes and initializes them: tMae is 4×2, tTei is
    ''' 3×2, tFhk is 3 and tNuk is 2. tFoo is also initialized there.
    ''' </summary>
    Public tMae(,) As mdl構造体Tek.TekTpA_para   'とりあえず保留 2012.12.22

    Public tTei(,) As mdl構造体Tek.TekTpA_para   'とりあえず保留 2012.12.22

    Public tFoo As mdl構造体Tek.TekTpA_para   'とりあえず保留 2012.12.22

    Public tFhk() As mdl構造体Tek.TekTpB_para   'とりあえず保留 2012.12.22

    Public tNuk() As mdl構造体Tek.TekTpA_para   'とりあえず保留 2012.12.22

#End Region

    'データの無い物
    Public Const NotData As Double = 1.0E-10

    ''' <summary>
    ''' 模式図状態変数
    ''' </summary>
    ''' <remarks>NORMAL,MAXSIZE,MOVED</remarks>
    Public Now模式図状態 As Integer

    '模式図（属性入力部）のロケール用
    Public Mouse_xa As Integer
    Public Mouse_ya As Integer
    Public Mouse_xb As Integer
    Public Mouse_yb As Integer
    Public Mouse_kxa As Double
    Public Mouse_kya As Double
    Public Mouse_kxb As Double
    Public Mouse_kyb As Double

    ''' <summary>
    ''' 模式図の回転・反転状態 Mirror*2(左右反転,上下反転) + Rotate(0〜3)
    ''' </summary>
    ''' <remarks></remarks>
    Public Raber_TypeSW As Integer

    '模式図内のスケール系変数
    Public x_min As Double '模式図の最左
    Public x_max As Double '模式図の最右
    Public y_min As Double '模式図の最上
    Public y_max As Double '模式図の最左
    Public x_mid As Double '模式図内の中心
    Public y_mid As Double
    Public z_scl As Double '模式図内の倍率

    Public zx_min As Integer '原寸大の場合．いま，スクロールバー非操作時の最小座標位置
    Public zx_max As Integer '原寸大の場合．非スクロールバー時の絵の範囲のx座標
    Public zy_min As Integer '原寸大の場合．非スクロールバー時の最小座標位置
    Public zy_max As Integer '原寸大の場合．非スクロールバー時の絵の範囲のy座標

    Public HnL_X As Double		'曲線集中ラベル基準位置[新規矢印位置]
    Public HnL_Sw As Integer	'曲線集中ラベル表示切替スイッチ

    '土圧荷重変化点数
    Public Old土圧荷重変化点数(2) As Integer

    ''' <summary>
    ''' 最新の計算書作成日付
    ''' </summary>
    ''' <remarks>機能ブレ：選択されたファイルに記録された計算書作成日付より古い日付のとき，計算書出力選択ダイアログが飛ばされる</remarks>
    Public OldGNo As Integer = -1
    ''' <summary>
    ''' 倍率。未使用。
    ''' </summary>
    ''' <remarks></remarks>
    Public picsizeK As Double = 0.5
    Public mb_MouseEditMode As Integer = -1 '可動中フラグ     -1：一般,MDI Child_MouseMove  7：寸法線
    Public Mouse_sw As Integer = -1
    ''' <summary>
    ''' 分布位置を描画するためのフラグ。MDI Child_Load にて初期化。
    ''' </summary>
    ''' <remarks></remarks>
    Public Raber_DispSW As Boolean = False

End Module
