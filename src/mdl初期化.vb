' Resets program state at start. It switches the working directory to the Print folder under
' APPPATH and deletes the .PDT files there, sets shared version and state values, fills the bar
' tables, and re-creates and initialises the shared drawing and calculation structures.
Option Explicit On

Module mdl初期化
    Public Function Syokika() As Integer

        'OPENファイルの初期化
        ChDrive(APPPATH & "\Print")
        ' ChDrive comes first because ChDir alone does not change the current drive; the relative
        ' "*.PDT" pattern below then resolves in this folder.
        ChDir(APPPATH & "\Print")
        'ファイル名設定
        If Dir("*.PDT", FileAttribute.Normal) <> "" Then
            ' The Dir check guards Kill, which raises an error when no file matches.
            Kill("*.PDT")
        End If

        DFILEVER = 504

        '基本設定用
        OldGNo = -1

        '保有水平耐力計算書
        Now模式図状態 = 0

        'LB対策 暫定　副詞ラベルの初期化
        LB.ini()
        '鉄筋径・吊筋径の表
        Set鉄筋径()
        Set吊筋径()

        '計算書作成用
        GK_Flag = False

        '土圧・水圧計算モジュール用
        Dim ii As Integer
        For ii = 0 To Old土圧荷重変化点数.Length - 1
            Old土圧荷重変化点数(ii) = 3
        Next

        '擁壁描画構造体
        ReDim tMae(3, 1)
        For ii = 0 To tMae.GetLength(0) - 1
            For jj = 0 To tMae.GetLength(1) - 1
                tMae(ii, jj).ini()
            Next
        Next
        ReDim tTei(2, 1)
        For ii = 0 To tTei.GetLength(0) - 1
            For jj = 0 To tTei.GetLength(1) - 1
                tTei(ii, jj).ini()
            Next
        Next

        tFoo.ini()

        '底版かかと
        ReDim tFhk(2)
        For ii = 0 To tFhk.GetLength(0) - 1
            tFhk(ii).ini()
        Next

        ReDim tNuk(1)
        For ii = 0 To tNuk.GetLength(0) - 1
            tNuk(ii).ini()
        Next

        '計算構造体対策
        Kja.ini()
        Kjb.ini()
        Kjc.ini()
        Kjd.ini()
        Kje.ini()

    End Function

End Module
