''' <summary>
''' Computes load and moment totals for a buttressed wall and then runs its member checks, plus a
''' footing pull-out check, storing intermediate values and results in the module-wide tables Kjd
''' and Kje. Kjd.ini must allocate the arrays first. CompKja_Fhk then fills the load and moment
''' sums. CompMud_Fhk follows, using the section sizes that subBB and subDD derive, and CompW_Fhk
''' and CompVcd_Fhk read both the sums and those sizes. Separately, CompKja_Nuk collects governing
''' reactions into Kje.PA, which CompNud_Nuk turns into pull-out ratios. Many steps pass through
''' funMarume when Marume_Sw is 1, and the checks end in "OK" or "OUT" strings, some with a
''' three-space blank when the ratio is zero.
''' </summary>
Module mdlGen_CalD

    ''' <summary>
    ''' Module-wide buttress table that every *_Fhk routine reads and writes. Its arrays are Nothing
    ''' until Kjd.ini runs, and because the structure holds array references, a copy of Kjd shares
    ''' the same arrays with the original.
    ''' </summary>
    Public Kjd As fuheki_kajyu

    ''' <summary>
    ''' Module-wide pull-out table filled by CompKja_Nuk and CompNud_Nuk. Kje.ini must run first,
    ''' and with Tp1 left at zero by ini, CompNud_Nuk takes no steel area.
    ''' </summary>
    Public Kje As nukedashi_kajyu


    '-------------------------------------------------------------------------------
    '　機能：　計算式により数値データを生成（記載の並びは電卓操作の順と一致）
    '　引数：　無し
    '　戻値：　無し
    '-------------------------------------------------------------------------------


    '扶壁荷重集計表
    Public Structure fuheki_kajyu

        ''' <summary>
        ''' Arrays sized (2,2,…) are indexed by pass Fk, then case j, then face or section; arrays
        ''' sized (8,4) by section K, then case K0. CompKja_Fhk stores in FCn the face count that
        ''' CenterLoad returned for each pass and case.
        ''' </summary>
        Public FCn(,) As Integer              '計算書出力の有無
        ''' <summary>
        ''' FCna(Fk, j, s) records the face index K at which section s was captured in CompKja_Fhk;
        ''' only s = 1 and 2 are written there.
        ''' </summary>
        Public FCna(,,) As Integer            'エラーの有無
        ''' <summary>
        ''' FCa to FCh hold one row per face with the third index running to 30, so a face list
        ''' longer than 31 entries would overrun the copy loop in CompKja_Fhk.
        ''' </summary>
        Public FCa(,,) As Double              '幅
        Public FCb(,,) As Double              '幅
        Public FCc(,,) As Double              '勾配
        Public fcd(,,) As Double              '単位体積重量
        Public FCe(,,) As Double              '鉛直荷重
        Public FCf(,,) As Double              '腕長
        Public FCg(,,) As Double              '転倒モーメント
        Public FCh(,,) As Integer             'タイプ
        ''' <summary>
        ''' SA and MA are indexed by pass, case and section: 0 is the whole height taken at the last
        ''' face, and 1 and 2 are the two section heights. They include the sediment term when it
        ''' applies; SA2 and MA2 hold the same section totals without it.
        ''' </summary>
        Public SA(,,) As Double               '荷重の和
        Public MA(,,) As Double               'モーメントの和
        ''' <summary>
        ''' YA is MA2 divided by SA2, the arm of the resultant; YB shifts that arm by the section
        ''' offsets described in CompKja_Fhk.
        ''' </summary>
        Public YA(,,) As Double               '仮想重心位置
        Public YB(,,) As Double               '仮想重心位置（壁心より）
        ''' <summary>
        ''' SAZ and MAZ are the load and the re-referenced moment YB × SA2 that replace the running
        ''' totals after a section has been captured.
        ''' </summary>
        Public SAZ(,,) As Double              '荷重の和
        Public MAZ(,,) As Double              'モーメントの和
        Public SA2(,,) As Double              '荷重の和
        Public MA2(,,) As Double              'モーメントの和
        ''' <summary>
        ''' Sediment outputs of LB.Dousui per section index (0 base, 1 and 2 the section heights);
        ''' written only in the sediment case of CompKja_Fhk.
        ''' </summary>
        Public DsPdw() As Double              '堆砂水圧高さ
        Public DsBB() As Double               '堆砂幅
        Public DsGf() As Double               '堆砂単位体積重量
        Public DsHdw() As Double              '堆砂背面鉛直荷重の腕長
        Public DsGy() As Double               '堆砂背面鉛直荷重
        Public DsMdw() As Double              '堆砂背面に作用する鉛直力のモーメント
        ''' <summary>
        ''' YkA to YkD receive intermediate geometry from subDD per section and case. What each
        ''' holds depends on the subDD branch that ran, and one branch sets none of them.
        ''' </summary>
        Public YkA(,) As Double              '扶壁間隔法計算書計算過程出力用（寸法）
        Public YkB(,) As Double              '扶壁間隔法計算書計算過程出力用（荷重負担幅所要寸法角度）
        Public YkC(,) As Double              '扶壁間隔法計算書計算過程出力用（荷重負担幅所要寸法高さ）
        Public YkD(,) As Double              '扶壁間隔法計算書計算過程出力用（勾配）
        Public B(,) As Double                'Ｂ∴圧縮幅
        ''' <summary>
        ''' WkBB(K, K0, 0..9) receive the be() work values of subBB; slot 10 is never written in
        ''' this module except by ini.
        ''' </summary>
        Public WkBB(,,) As Double            '幅寸法用ワーク
        Public bw(,) As Double               'ｂｗ∴ウェブの幅
        Public tt(,) As Double               'ｔ∴フランジ厚
        Public h(,) As Double                'Ｈ∴実有効高さ
        Public dA(,) As Double               'ｄc∴かぶり
        Public dB(,) As Double               'ｄ∴有効高さ
        Public dc(,) As Double               'ｃ∴かぶり（1段目）
        Public Tas1(,) As Double             'As1
        Public Tas2(,) As Double             'As
        Public pw(,) As Double               '引張側鉄筋比
        Public Mud(,) As Double              '終局曲げモーメント
        Public Md(,) As Double               '設計モーメント
        Public MdMud(,) As Double            '照査結果(Md/Mud)
        Public Jd(,) As String               '判定
        Public sx(,) As Double               '圧縮縁から中立軸までの距離x
        Public YT(,) As Double               'Ｙc
        ''' <summary>
        ''' Per-section bar inputs read by CompMud_Fhk, subDD and CompW_Fhk; Tpt2 and Tpt3 greater
        ''' than zero raise the layer count and switch the cover choice.
        ''' </summary>
        Public Tk1() As Integer
        Public Tk2() As Integer
        Public Tk3() As Integer
        Public Tpt1() As Integer
        Public Tpt2() As Integer
        Public Tpt3() As Integer
        Public K1(,) As Double               'K1
        Public K2(,) As Double               'K2
        Public K3(,) As Double               'K3
        Public Nn(,) As Integer
        Public cc(,) As Double               'かぶり
        Public Cf(,) As Double               'ｃｆ
        Public Cd(,) As Double               'Cd計算式で算出されたCd
        Public Fi(,) As Double               'Φ
        Public Kk(,) As Double               'K
        Public Kb(,) As Double               'K
        Public Jj(,) As Double               'J
        Public xx(,) As Double               'X
        Public xb(,) As Double               'X
        Public Hd(,) As Double               'Hd
        Public Se(,) As Double               'Se
        Public SeA(,) As Double              'SeA
        Public Ef(,) As Double               'Ef
        Public Ww(,) As Double               'Ww
        Public Ks(,) As Double               'Ks
        Public wm(,) As Double               'Wa
        Public Js(,) As String
        ''' <summary>
        ''' Shear-check arrays indexed (section, case K0, check K1); the section index stops at 4.
        ''' </summary>
        Public BTd(,,) As Double             'BTd
        Public BTp(,,) As Double             'BTp
        Public BTn(,,) As Double             'BTn
        Public Fvcd(,,) As Double            'Fvcd
        Public Vcd(,,) As Double             'Vcd
        Public Vd(,,) As Double              'Vd
        Public VdVcd(,,) As Double           'Vd/Vcd
        Public JAS(,,) As String             '判定
        Public JION(,) As String
        Public HNT(,) As Double              'NT
        Public CdI(,) As Double              'CdI
        Public dd(,) As Double               'd
        Public WL(,) As Double               'σWL
        Public SC_HS(,) As String            'HS
        Public SC_HV(,) As Double            'HV
        Public SC_V(,) As Double             'T0　V
        Public SC_GV(,) As Double            '  γiV
        Public SC_4Fck(,) As Double          '  0.4fck

        ''' <summary>
        ''' Allocates every array at its fixed size and sets it to zero or an empty string. ReDim
        ''' without Preserve discards earlier contents, so a second call clears all results. The
        ''' loops matter for the string arrays, which ReDim alone would leave as Nothing instead of
        ''' "".
        ''' </summary>
        Public Sub ini()

            'データ処理編 ---------------------------------------------------------------------------------------
            '計算書出力の有無
            ReDim FCn(2, 2)
            For i As Integer = 0 To 2
                For j As Integer = 0 To 2
                    FCn(i, j) = 0
                Next
            Next
            'エラーの有無
            ReDim FCna(2, 2, 3)
            For i As Integer = 0 To 2
                For j As Integer = 0 To 2
                    For k As Integer = 0 To 3
                        FCna(i, j, k) = 0
                    Next
                Next
            Next
            '幅
            ReDim FCa(2, 2, 30)
            ReDim FCb(2, 2, 30)
            ReDim FCc(2, 2, 30)
            ReDim fcd(2, 2, 30)
            ReDim FCe(2, 2, 30)
            ReDim FCf(2, 2, 30)
            ReDim FCg(2, 2, 30)
            ReDim FCh(2, 2, 30)
            For i As Integer = 0 To 2
                For j As Integer = 0 To 2
                    For k As Integer = 0 To 30
                        FCa(i, j, k) = 0.0#
                        FCb(i, j, k) = 0.0#
                        FCc(i, j, k) = 0.0#
                        fcd(i, j, k) = 0.0#
                        FCe(i, j, k) = 0.0#
                        FCf(i, j, k) = 0.0#
                        FCg(i, j, k) = 0.0#
                        FCh(i, j, k) = 0
                    Next
                Next
            Next
            '荷重の和
            ReDim SA(2, 2, 3)
            'モーメントの和
            ReDim MA(2, 2, 3)
            '仮想重心位置
            ReDim YA(2, 2, 3)
            '仮想重心位置（壁心より）
            ReDim YB(2, 2, 3)
            '荷重の和
            ReDim SAZ(2, 2, 3)
            'モーメントの和
            ReDim MAZ(2, 2, 3)
            '荷重の和
            ReDim SA2(2, 2, 3)
            'モーメントの和
            ReDim MA2(2, 2, 3)
            For i As Integer = 0 To 2
                For j As Integer = 0 To 2
                    For k As Integer = 0 To 3
                        SA(i, j, k) = 0.0#
                        MA(i, j, k) = 0.0#
                        YA(i, j, k) = 0.0#
                        YB(i, j, k) = 0.0#
                        SAZ(i, j, k) = 0.0#
                        MAZ(i, j, k) = 0.0#
                        SA2(i, j, k) = 0.0#
                        MA2(i, j, k) = 0.0#
                    Next
                Next
            Next
            '堆砂水圧高さ
            ReDim DsPdw(3)
            '堆砂幅
            ReDim DsBB(3)
            '堆砂単位体積重量
            ReDim DsGf(3)
            '堆砂背面鉛直荷重の腕長
            ReDim DsHdw(3)
            '堆砂背面鉛直荷重
            ReDim DsGy(3)
            '堆砂背面に作用する鉛直力のモーメント
            ReDim DsMdw(3)
            For k As Integer = 0 To 3
                DsPdw(k) = 0.0#
                DsBB(k) = 0.0#
                DsGf(k) = 0.0#
                DsHdw(k) = 0.0#
                DsGy(k) = 0.0#
                DsMdw(k) = 0.0#
            Next
            '扶壁間隔法計算書計算過程出力用（寸法、荷重負担幅所要寸法角度、荷重負担幅所要寸法高さ、勾配）
            ReDim YkA(8, 4)
            ReDim YkB(8, 4)
            ReDim YkC(8, 4)
            ReDim YkD(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    YkA(i, j) = 0.0#    '扶壁間隔法計算書計算過程出力用（当てはめ寸法）
                    YkB(i, j) = 0.0#    '扶壁間隔法計算書計算過程出力用（荷重負担幅所要寸法角度）
                    YkC(i, j) = 0.0#    '扶壁間隔法計算書計算過程出力用（荷重負担幅所要寸法高さ）
                    YkD(i, j) = 0.0#    '扶壁間隔法計算書計算過程出力用（前面勾配）
                Next
            Next
            'Ｂ∴圧縮幅
            ReDim B(8, 4)
            '幅寸法用ワーク
            ReDim WkBB(8, 4, 10)
            '前壁幅用ワーク
            '扶壁幅用ワーク
            '基礎幅用ワーク（左）
            '基礎幅用ワーク（右）
            '扶壁間隔用ワーク
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    WkBB(i, j, 0) = 0.0#    '前壁幅(最小)
                    WkBB(i, j, 1) = 0.0#    '前壁幅(最大)
                    WkBB(i, j, 2) = 0.0#    '前壁幅(最終)
                    WkBB(i, j, 3) = 0.0#    '扶壁幅(最小)
                    WkBB(i, j, 4) = 0.0#    '扶壁幅(最大)
                    WkBB(i, j, 5) = 0.0#    '扶壁幅(最終)
                    WkBB(i, j, 6) = 0.0#    '基礎幅(最小)（左）
                    WkBB(i, j, 7) = 0.0#    '基礎幅(最大)（左）
                    WkBB(i, j, 8) = 0.0#    '基礎幅(最小)（右）
                    WkBB(i, j, 9) = 0.0#    '基礎幅(最大)（右）
                    WkBB(i, j, 10) = 0.0#    '扶壁間隔(最終)
                Next
            Next
            'ｂｗ∴ウェブの幅
            ReDim bw(8, 4)
            'ｔ∴フランジ厚
            ReDim tt(8, 4)
            'Ｈ∴実有効高さ
            ReDim h(8, 4)
            'ｄc∴かぶり
            ReDim dA(8, 4)
            'ｄ∴有効高さ
            ReDim dB(8, 4)
            'ｃ∴かぶり（1段目）
            ReDim dc(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    bw(i, j) = 0.0#
                    tt(i, j) = 0.0#
                    h(i, j) = 0.0#
                    dA(i, j) = 0.0#
                    dB(i, j) = 0.0#
                    dc(i, j) = 0.0#
                Next
            Next
            'As1
            ReDim Tas1(8, 4)
            'As
            ReDim Tas2(8, 4)
            '引張側鉄筋比
            ReDim pw(8, 4)
            '終局曲げモーメント
            ReDim Mud(8, 4)
            '設計モーメント
            ReDim Md(8, 4)
            '照査結果(Md/Mud)
            ReDim MdMud(8, 4)
            '判定
            ReDim Jd(8, 4)
            '圧縮縁から中立軸までの距離x
            ReDim sx(8, 4)
            'Ｙc
            ReDim YT(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    Tas1(i, j) = 0.0#
                    Tas2(i, j) = 0.0#
                    pw(i, j) = 0.0#
                    Mud(i, j) = 0.0#
                    Md(i, j) = 0.0#
                    MdMud(i, j) = 0
                    Jd(i, j) = 0
                    sx(i, j) = 0.0#
                    YT(i, j) = 0.0#
                Next
            Next
            ReDim Tk1(8)
            ReDim Tk2(8)
            ReDim Tk3(8)
            ReDim Tpt1(8)
            ReDim Tpt2(8)
            ReDim Tpt3(8)
            For k As Integer = 0 To 8
                Tk1(k) = 0
                Tk2(k) = 0
                Tk3(k) = 0
                Tpt1(k) = 0
                Tpt2(k) = 0
                Tpt3(k) = 0
            Next
            'K1
            ReDim K1(8, 4)
            'K2
            ReDim K2(8, 4)
            'K3
            ReDim K3(8, 4)
            ReDim Nn(8, 4)
            'かぶり
            ReDim cc(8, 4)
            'ｃｆ
            ReDim Cf(8, 4)
            'Cd計算式で算出されたCd
            ReDim Cd(8, 4)
            'Φ
            ReDim Fi(8, 4)
            'K
            ReDim Kk(8, 4)
            'K
            ReDim Kb(8, 4)
            'J
            ReDim Jj(8, 4)
            'X
            ReDim xx(8, 4)
            'X
            ReDim xb(8, 4)
            'Hd
            ReDim Hd(8, 4)
            'Se
            ReDim Se(8, 4)
            'SeA
            ReDim SeA(8, 4)
            'Ef
            ReDim Ef(8, 4)
            'Ww
            ReDim Ww(8, 4)
            'Ks
            ReDim Ks(8, 4)
            'Wa
            ReDim wm(8, 4)
            ReDim Js(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    K1(i, j) = 0.0#
                    K2(i, j) = 0.0#
                    K3(i, j) = 0.0#
                    Nn(i, j) = 0
                    cc(i, j) = 0.0#
                    Cf(i, j) = 0.0#
                    Cd(i, j) = 0.0#
                    Fi(i, j) = 0.0#
                    Kk(i, j) = 0.0#
                    Kb(i, j) = 0.0#
                    Jj(i, j) = 0.0#
                    xx(i, j) = 0.0#
                    xb(i, j) = 0.0#
                    Hd(i, j) = 0.0#
                    Se(i, j) = 0.0#
                    SeA(i, j) = 0.0#
                    Ef(i, j) = 0.0#
                    Ww(i, j) = 0.0#
                    Ks(i, j) = 0.0#
                    wm(i, j) = 0.0#
                    Js(i, j) = ""
                Next
            Next
            'BTd
            ReDim BTd(4, 2, 2)
            'BTp
            ReDim BTp(4, 2, 2)
            'BTn
            ReDim BTn(4, 2, 2)
            'Fvcd
            ReDim Fvcd(4, 2, 2)
            'Vcd
            ReDim Vcd(4, 2, 2)
            'Vd
            ReDim Vd(4, 2, 2)
            'Vd/Vcd
            ReDim VdVcd(4, 2, 2)
            '判定
            ReDim JAS(4, 2, 2)
            For i As Integer = 0 To 4
                For j As Integer = 0 To 2
                    For k As Integer = 0 To 2
                        BTd(i, j, k) = 0.0#
                        BTp(i, j, k) = 0.0#
                        BTn(i, j, k) = 0.0#
                        Fvcd(i, j, k) = 0.0#
                        Vcd(i, j, k) = 0.0#
                        Vd(i, j, k) = 0.0#
                        VdVcd(i, j, k) = 0.0#
                        JAS(i, j, k) = ""
                    Next
                Next
            Next
            ReDim JION(8, 4)
            'NT
            ReDim HNT(8, 4)
            'CdI
            ReDim CdI(8, 4)
            'd
            ReDim dd(8, 4)
            'σWL
            ReDim WL(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    JION(i, j) = ""
                    HNT(i, j) = 0.0#
                    CdI(i, j) = 0.0#
                    dd(i, j) = 0.0#
                    WL(i, j) = 0.0#
                Next
            Next
            'HS
            ReDim SC_HS(8, 4)
            'HV
            ReDim SC_HV(8, 4)
            'T0　V
            ReDim SC_V(8, 4)
            '  γiV
            ReDim SC_GV(8, 4)
            '  0.4fck
            ReDim SC_4Fck(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    SC_HS(i, j) = ""
                    SC_HV(i, j) = 0.0#
                    SC_V(i, j) = 0.0#
                    SC_GV(i, j) = 0.0#
                    SC_4Fck(i, j) = 0.0#
                Next
            Next

        End Sub


    End Structure '終了 Structure fuheki_kajyu


    ''' <summary>
    ''' Pull-out table: row 0 of PA is the largest Kja.Pe and row 1 the negated smallest Kjb.Pe
    ''' (CompKja_Nuk), columns are the two cases, and the other arrays hold the steps of
    ''' CompNud_Nuk.
    ''' </summary>
    Public Structure nukedashi_kajyu

        Public PA(,) As Double                '圧縮荷重
        Public bb(,) As Double                '圧縮幅
        Public TA(,) As Double                '圧縮荷重
        Public Tas(,) As Double               '鋼材断面積
        Public Nud(,) As Double               '引き抜き終局耐力
        Public Nd(,) As Double                '設計地反力
        Public NdNud(,) As Double         '応力度照査結果
        Public Jd(,) As String                '応力度照査結果

        ''' <summary>
        ''' Per-row bar input: Tk1 picks the bar diameter, and Tp1 is the value from which
        ''' CompNud_Nuk derives the count Th1.
        ''' </summary>
        Public Tk1() As Integer
        Public Tp1() As Double
        Public Th1() As Integer

        ''' <summary>
        ''' Allocates the 3×3 and 3-element arrays and zeroes them; Jd starts as empty strings
        ''' rather than Nothing.
        ''' </summary>
        Public Sub ini()

            ReDim PA(2, 2)
            ReDim bb(2, 2)
            ReDim TA(2, 2)
            ReDim Tas(2, 2)
            ReDim Nud(2, 2)
            ReDim Nd(2, 2)
            ReDim NdNud(2, 2)
            ReDim Jd(2, 2)
            For i As Integer = 0 To 2
                For j As Integer = 0 To 2
                    PA(i, j) = 0.0#
                    bb(i, j) = 0.0#
                    TA(i, j) = 0.0#
                    Tas(i, j) = 0.0#
                    Nud(i, j) = 0.0#
                    Nd(i, j) = 0.0#
                    NdNud(i, j) = 0.0#
                    Jd(i, j) = ""
                Next
            Next
            ReDim Tk1(2)
            ReDim Tp1(2)
            ReDim Th1(2)
            For k As Integer = 0 To 2
                Tk1(k) = 0
                Tp1(k) = 0.0#
                Th1(k) = 0
            Next


        End Sub

    End Structure '終了 Structure nukedashi_kajyu

    ''' <summary>
    ''' Builds buttress load and moment totals for three pass/case pairs: Fk = 0 with j = 0 and 1,
    ''' and Fk = 1 with j = 0 only. For each pair CenterLoad fills a face list, each face is copied
    ''' into the FC* rows, and loads (TAK3) and moments (TAK4) are summed face by face. When a face
    ''' crosses a section level, the sums are snapshotted into section 2 or 1 and the moment is
    ''' restarted about a shifted arm; the last face gives section 0.
    ''' </summary>
    Public Sub CompKja_Fhk()

        Dim i As Integer
        Dim W枠 As New CPoint
        Dim S枠 As New CRect
        i = -99
        ' Fk selects the pass: 0 uses the sediment unit weight LB.GfDs(0, 1), 1 uses a unit weight
        ' of 1.
        Dim Fk% = 0


        '下記繰り返し
        Dim DsGf1 As Double
        Dim DsH As Double
        Dim DsPdw As Double
        Dim DsHdw As Double
        Dim DsBB As Double
        Dim DsGy As Double
        Dim DsMdw As Double
        Dim j As Integer
        Dim TAK3, TAK4 As Double
        Dim TAK7 As Boolean           '扶壁転倒モーメント合算値計算フラグ
        Dim FuhekiS_Sw As Boolean     '前壁計算終了済フラグ

        Do                          '計算断面２回繰り返し マニュアルA-25参照
            For j = 0 To 1          '正規の計算と自動条件計算書出力用の計算を２回繰り返し
                ' Pass Fk = 1 stops after j = 0, so SA/MA(1, 1, …) keep what ini left; CompVcd_Fhk
                ' skips that same pair.
                If Fk = 1 And j = 1 Then Exit For
                If Fk = 0 Then
                    DsGf1 = LB.GfDs(0, 1)
                Else
                    DsGf1 = 1
                End If
                ' A fresh face list per pass and case, so no faces carry over from the previous
                ' pair.
                Dim F1 As New CFaceList  '現在の扶壁(前壁より数えてK個目)の重量を計算
                CenterLoad(i, F1, W枠, 2500, 1500, S枠, j, 0) 'i:現在のブロック, F1:返り値[形状情報], W枠:扶壁傾斜面座標値

                ' Running sums restart for each pair; TAK7 and FuhekiS_Sw make sure sections 2 and
                ' 1 are each captured at most once.
                TAK3 = 0
                TAK4 = 0
                FuhekiS_Sw = False  '初期値
                TAK7 = False
                '>>>>>--------------------------------------------------------------------------------------------------
                '>>>>>--------------------------------------------------------------------------------------------------
                Kjd.FCn(Fk, j) = F1.Count
                ' Faces are taken in list order, and the section tests read F1.H0(K + 1), so F1.H0
                ' is read up to index Count.
                For K As Integer = 0 To F1.Count - 1
                    Kjd.FCa(Fk, j, K) = F1.Width(K)     '幅
                    Kjd.FCb(Fk, j, K) = F1.Height(K)    '幅
                    Kjd.FCc(Fk, j, K) = F1.Kei(K)      '勾配
                    Kjd.fcd(Fk, j, K) = F1.Gbf(K, Fk, j) '単位体積重量
                    Kjd.FCe(Fk, j, K) = F1.G_Sendan(K, Fk, j) '鉛直荷重
                    Kjd.FCf(Fk, j, K) = F1.y(K)         '腕長
                    Kjd.FCg(Fk, j, K) = F1.G_Moment(K, Fk, j) '転倒モーメント
                    Kjd.FCh(Fk, j, K) = F1.Tp(K)      'タイプ
                    '合計
                    TAK3 = TAK3 + Kjd.FCe(Fk, j, K)
                    ' The sums include this face before the section tests below, so a captured
                    ' section contains faces 0 to K.
                    TAK4 = TAK4 + Kjd.FCg(Fk, j, K)
                    '------------------------------------------------------------------------------------------------------------
                    If LB.検討扶壁(1) + LB.据付高() + LB(LEnum.enm寸法.esz底版厚) > F1.H0(K + 1) And TAK7 = False And LB.検討扶壁(1) > 1.0E-10 Then
                        ' The sediment term from LB.Dousui is added only for pattern 1, case j = 1
                        ' and DsSw = 1, with DsH set to the section level measured from 据付高.
                        If LB.検討パターン = 1 And j = 1 And LB.DsSw = 1 Then
                            DsH = LB.据付高() + LB(LEnum.enm寸法.esz底版厚) + LB.検討扶壁(1)
                            LB.Dousui(DsH, DsPdw, DsHdw, DsBB, DsGy,
                                        DsMdw, DsGf1)
                            Kjd.DsPdw(2) = DsPdw
                            Kjd.DsHdw(2) = DsHdw
                            Kjd.DsBB(2) = DsBB
                            Kjd.DsGy(2) = DsGy
                            Kjd.DsGf(2) = DsGf1
                            Kjd.DsMdw(2) = DsMdw

                            ' A DsPdw of 0.001 or less counts as no sediment, and MA and SA keep
                            ' the bare sums. Example: TAK4 = 80, DsMdw = 12 → MA = 92.
                            If DsPdw > 0.001 Then
                                Kjd.MA(Fk, j, 2) = TAK4 + DsMdw
                                Kjd.SA(Fk, j, 2) = TAK3 + DsHdw
                            Else
                                Kjd.MA(Fk, j, 2) = TAK4
                                Kjd.SA(Fk, j, 2) = TAK3
                            End If
                        Else
                            Kjd.MA(Fk, j, 2) = TAK4
                            Kjd.SA(Fk, j, 2) = TAK3
                        End If

                        ' Remembers the face at which section 2 was taken.
                        Kjd.FCna(Fk, j, 2) = K
                        '荷重の和
                        Kjd.SA2(Fk, j, 2) = TAK3
                        'モーメントの和
                        Kjd.MA2(Fk, j, 2) = TAK4
                        '仮想重心位置
                        If TAK3 > 0.0001 Then
                            ' The arm is moment over load; a total load of 0.0001 or less gives
                            ' arm 0 instead of a division. Example: TAK4 = 45, TAK3 = 30 → YA =
                            ' 1.5.
                            Kjd.YA(Fk, j, 2) = TAK4 / TAK3
                        Else
                            Kjd.YA(Fk, j, 2) = 0.0#
                        End If
                        If Marume_Sw = 1 Then
                            Kjd.YA(Fk, j, 2) = funMarume(Kjd.YA(Fk, j, 2), 0.001, 0)
                        End If
                        ' Section 2's arm is shifted by 検討扶壁(1) − 検討扶壁(0). Example: YA = 1.5 and
                        ' 検討扶壁 = (1.0, 2.5) → YB = 3.0, so MAZ = 3.0 × SA2.
                        Kjd.YB(Fk, j, 2) = Kjd.YA(Fk, j, 2) + LB.検討扶壁(1) - LB.検討扶壁(0)
                        '荷重の和
                        Kjd.SAZ(Fk, j, 2) = Kjd.SA2(Fk, j, 2)
                        'モーメントの和
                        Kjd.MAZ(Fk, j, 2) = Kjd.YB(Fk, j, 2) * Kjd.SA2(Fk, j, 2)
                        If Marume_Sw = 1 Then
                            Kjd.MAZ(Fk, j, 2) = funMarume(Kjd.MAZ(Fk, j, 2), 0.001, 0)
                        End If
                        '前壁切り捨てデータの加算
                        TAK3 = Kjd.SAZ(Fk, j, 2)
                        ' From here the running sums carry SAZ and MAZ, so later faces add to the
                        ' re-referenced totals; TAK7 blocks a second capture.
                        TAK4 = Kjd.MAZ(Fk, j, 2)
                        TAK7 = True
                    End If
                    '------------------------------------------------------------------------------------------------------------
                    If LB.検討扶壁(0) + LB.据付高() + LB(LEnum.enm寸法.esz底版厚) > F1.H0(K + 1) And FuhekiS_Sw = False And LB.検討扶壁(0) > 1.0E-10 Then
                        If LB.検討パターン = 1 And j = 1 And LB.DsSw = 1 Then
                            DsH = LB.据付高() + LB(LEnum.enm寸法.esz底版厚) + LB.検討扶壁(0)
                            LB.Dousui(DsH, DsPdw, DsHdw, DsBB, DsGy,
                                        DsMdw, DsGf1)
                            Kjd.DsPdw(1) = DsPdw
                            Kjd.DsHdw(1) = DsHdw
                            Kjd.DsBB(1) = DsBB
                            Kjd.DsGy(1) = DsGy
                            Kjd.DsGf(1) = DsGf1
                            Kjd.DsMdw(1) = DsMdw

                            If DsPdw > 0.001 Then
                                Kjd.MA(Fk, j, 1) = TAK4 + DsMdw
                                Kjd.SA(Fk, j, 1) = TAK3 + DsHdw
                            Else
                                Kjd.MA(Fk, j, 1) = TAK4
                                Kjd.SA(Fk, j, 1) = TAK3
                            End If
                        Else
                            Kjd.MA(Fk, j, 1) = TAK4
                            Kjd.SA(Fk, j, 1) = TAK3
                        End If

                        Kjd.FCna(Fk, j, 1) = K
                        '荷重の和
                        Kjd.SA2(Fk, j, 1) = TAK3
                        'モーメントの和
                        Kjd.MA2(Fk, j, 1) = TAK4
                        '仮想重心位置
                        If TAK3 > 0.0001 Then
                            Kjd.YA(Fk, j, 1) = TAK4 / TAK3
                        Else
                            Kjd.YA(Fk, j, 1) = 0.0#
                        End If
                        If Marume_Sw = 1 Then
                            Kjd.YA(Fk, j, 1) = funMarume(Kjd.YA(Fk, j, 1), 0.001, 0)
                        End If
                        ' Section 1's arm gains 検討扶壁(0), plus 底版厚 when FGaiSw is not 0.
                        If LB.FGaiSw = 0 Then
                            Kjd.YB(Fk, j, 1) = Kjd.YA(Fk, j, 1) + LB.検討扶壁(0)
                        Else
                            Kjd.YB(Fk, j, 1) = Kjd.YA(Fk, j, 1) + LB.検討扶壁(0) +
                                                LB(LEnum.enm寸法.esz底版厚)
                        End If
                        '荷重の和
                        Kjd.SAZ(Fk, j, 1) = Kjd.SA2(Fk, j, 1)
                        'モーメントの和
                        Kjd.MAZ(Fk, j, 1) = Kjd.YB(Fk, j, 1) * Kjd.SA2(Fk, j, 1)
                        If Marume_Sw = 1 Then
                            Kjd.MAZ(Fk, j, 1) = funMarume(Kjd.MAZ(Fk, j, 1), 0.001, 0)
                        End If
                        '前壁切り捨てデータの加算
                        TAK3 = Kjd.SAZ(Fk, j, 1)
                        TAK4 = Kjd.MAZ(Fk, j, 1)
                        FuhekiS_Sw = True
                    End If

                    ' The last face stores section 0 from whatever the sums hold by then,
                    ' re-referencing at sections 1 and 2 included; an empty face list stores
                    ' nothing for the pair.
                    If K = F1.Count - 1 Then
                        If LB.検討パターン = 1 And j = 1 And LB.DsSw = 1 Then
                            ' Base level for the sediment: 底版厚 is added to 据付高 only when FGaiSw is
                            ' 0.
                            If LB.FGaiSw = 0 Then
                                DsH = LB.据付高() + LB(LEnum.enm寸法.esz底版厚)
                            Else
                                DsH = LB.据付高()
                            End If

                            LB.Dousui(DsH, DsPdw, DsHdw, DsBB, DsGy, DsMdw, DsGf1)

                            Kjd.DsPdw(0) = DsPdw
                            Kjd.DsHdw(0) = DsHdw
                            Kjd.DsBB(0) = DsBB
                            Kjd.DsGy(0) = DsGy
                            Kjd.DsGf(0) = DsGf1
                            Kjd.DsMdw(0) = DsMdw

                            If DsPdw > 0.001 Then
                                Kjd.MA(Fk, j, 0) = TAK4 + DsMdw
                                Kjd.SA(Fk, j, 0) = TAK3 + DsHdw
                            Else
                                Kjd.MA(Fk, j, 0) = TAK4
                                Kjd.SA(Fk, j, 0) = TAK3
                            End If
                        Else
                            Kjd.MA(Fk, j, 0) = TAK4
                            Kjd.SA(Fk, j, 0) = TAK3
                        End If

                    End If
                Next
                '<<<<<------------------------------------------------------------------------------------------------------------
                '<<<<<------------------------------------------------------------------------------------------------------------
            Next
            Fk = Fk + 1
        Loop Until Fk >= 2

    End Sub

    ''' <summary>
    ''' Ultimate bending check for each section K and case K0. It takes compression width B from
    ''' subBB and depths from subDD, then computes As, the ratio pw and the neutral-axis depth x. It
    ''' picks the rectangular or T-section formula for Mud and compares Md with it. CompKja_Fhk must
    ''' have filled MA, whose section index stops at 3, so more than four sections overrun it.
    ''' </summary>
    Public Sub CompMud_Fhk()

        Dim K As Integer
        Dim K0 As Integer
        Dim Gk1() As Double                       '終局曲げモーメント用安全係数
        Dim A1 As Double
        Dim Tas0 As Double
        Dim K1() As Double
        K1 = New Double(10) {}
        Gk1 = New Double(2) {}

        ' Safety factor per case: with SwGb = 0 both cases use GbA(0, 0), otherwise case 1 takes
        ' GbA(0, 1).
        If LB.SwGb = 0 Then
            Gk1(0) = LB.GbA(0, 0)
            Gk1(1) = LB.GbA(0, 0)
        Else
            Gk1(0) = LB.GbA(0, 0)
            Gk1(1) = LB.GbA(0, 1)
        End If

        ' Flange thickness tt and web width bw are both scaled by 100, and the same pair serves
        ' every section and case.
        A1 = LB(LEnum.enm寸法.esz前壁厚2) * 100
        Tas0 = LB(LEnum.enm寸法.esz扶壁厚) * 100

        For K = 0 To LB.検討扶壁数 - 1
            For K0 = 0 To 1
                Kjd.tt(K, K0) = A1
                Kjd.bw(K, K0) = Tas0
                ' K1 is one work array shared by all iterations: entries subBB does not write keep
                ' earlier values, and only slots 0 to 9 are copied out.
                subBB(K, Kjd.B(K, K0), K1)

                Kjd.WkBB(K, K0, 0) = K1(0)
                Kjd.WkBB(K, K0, 1) = K1(1)
                Kjd.WkBB(K, K0, 2) = K1(2)
                Kjd.WkBB(K, K0, 3) = K1(3)
                Kjd.WkBB(K, K0, 4) = K1(4)
                Kjd.WkBB(K, K0, 5) = K1(5)
                Kjd.WkBB(K, K0, 6) = K1(6)
                Kjd.WkBB(K, K0, 7) = K1(7)
                Kjd.WkBB(K, K0, 8) = K1(8)
                Kjd.WkBB(K, K0, 9) = K1(9)

                ' subDD writes H, dc, d, c and the Yk* values by reference straight into the Kjd
                ' cells; outputs its branch does not set keep their previous contents.
                subDD(K, Kjd.h(K, K0), Kjd.dA(K, K0), Kjd.dB(K, K0),
                        Kjd.dc(K, K0), Kjd.YkA(K, K0), Kjd.YkB(K, K0),
                        Kjd.YkC(K, K0), Kjd.YkD(K, K0))

                ' As1 comes from funAs2, fed with the real diameters of Tk1–Tk3 and with
                ' Tpt1–Tpt3; both cases get the same value.
                Kjd.Tas1(K, K0) = funAs2(CDbl(鉄筋径(Kjd.Tk1(K),
                        LEnum.eti鉄筋Info.実径)), CDbl(鉄筋径(Kjd.Tk2(K),
                        LEnum.eti鉄筋Info.実径)), CDbl(鉄筋径(Kjd.Tk3(K),
                        LEnum.eti鉄筋Info.実径)), Kjd.Tpt1(K), Kjd.Tpt2(K),
                        Kjd.Tpt3(K))

                If Marume_Sw = 1 Then
                    Kjd.Tas1(K, K0) = funMarume(Kjd.Tas1(K, K0), 0.0001, 0)
                End If

                ' For shapes other than 2 under design spec 0, the area is projected by cos of the
                ' buttress back angle. Example: As1 = 30 at 0.2 rad → 30 × 0.98007 = 29.402.
                If LB.形状種類 <> 2 And LB.設計基準仕様 = 0 Then        '2021.10 道路橋拡幅で追加
                    Kjd.Tas2(K, K0) = Kjd.Tas1(K, K0) *
                                    Math.Cos(LB(LEnum.enm寸法.eszC扶壁背角))
                Else
                    Kjd.Tas2(K, K0) = Kjd.Tas1(K, K0)
                End If

                If Marume_Sw = 1 Then
                    Kjd.Tas2(K, K0) = funMarume(Kjd.Tas2(K, K0), 0.0001, 0)
                End If

                Kjd.pw(K, K0) = funPw(Kjd.Tas2(K, K0), Kjd.B(K, K0),
                                        Kjd.dB(K, K0))
                If Marume_Sw = 1 Then
                    Kjd.pw(K, K0) = funMarume(Kjd.pw(K, K0), 0.000001, 0)
                End If

                ' First neutral-axis depth, taken for a plain rectangle of width B.
                Kjd.sx(K, K0) = funXA(Kjd.Tas2(K, K0), Zr.fyd(K0),
                                        Zr.fcd(K0), Kjd.B(K, K0))
                If Marume_Sw = 1 Then
                    Kjd.sx(K, K0) = funMarume(Kjd.sx(K, K0), 0.0001, 0)
                End If

                ' If x stays within the flange thickness tt, the rectangular Mud holds. Otherwise
                ' x is recomputed for a T-section with web bw, and Mud uses the centroid distance
                ' Yc from funYcT.
                If Kjd.sx(K, K0) <= Kjd.tt(K, K0) Then
                    Kjd.Mud(K, K0) = funMud(Kjd.Tas2(K, K0), Zr.fyd(K0),
                                        Zr.fcd(K0), Kjd.pw(K, K0),
                                        Kjd.dB(K, K0), Gk1(K0))
                    If Marume_Sw = 1 Then
                        Kjd.Mud(K, K0) = funMarume(Kjd.Mud(K, K0), 0.000001, 0)
                    End If
                Else
                    Kjd.sx(K, K0) = funXAT(Kjd.Tas2(K, K0), Zr.fyd(K0),
                                        Zr.fcd(K0), Kjd.B(K, K0),
                                        Kjd.bw(K, K0), Kjd.tt(K, K0))
                    If Marume_Sw = 1 Then
                        Kjd.sx(K, K0) = funMarume(Kjd.sx(K, K0), 0.0001, 0)
                    End If

                    Kjd.YT(K, K0) = funYcT(Kjd.sx(K, K0), Kjd.B(K, K0),
                                        Kjd.bw(K, K0), Kjd.tt(K, K0))
                    Kjd.Mud(K, K0) = funMudT(Kjd.Tas2(K, K0),
                        Zr.fyd(K0), Kjd.dB(K, K0), Kjd.YT(K, K0), Gk1(K0))
                    If Marume_Sw = 1 Then
                        Kjd.Mud(K, K0) = funMarume(Kjd.Mud(K, K0), 0.000001, 0)
                    End If
                End If
                ' Md is the pass-0 moment of this case at section K times GiA(0, K0): section 0 is
                ' the whole-height sum, and 1 and 2 are the section sums.
                Kjd.Md(K, K0) = Kjd.MA(0, K0, K) * LB.GiA(0, K0)
                ' A Mud below 1e-6 gives ratio 0 and a blank verdict instead of a division.
                ' Example: Md = 120, Mud = 150 → 0.800 → "OK"; Md = 180 → 1.200 → "OUT".
                If Kjd.Mud(K, K0) < 0.000001 Then
                    Kjd.MdMud(K, K0) = 0.0#
                Else
                    Kjd.MdMud(K, K0) = Kjd.Md(K, K0) / Kjd.Mud(K, K0)
                    If Marume_Sw = 1 Then
                        Kjd.MdMud(K, K0) = funMarume(Kjd.MdMud(K, K0), 0.001, 0)
                    End If
                End If
                If Kjd.MdMud(K, K0) = 0.0# Then
                    Kjd.Jd(K, K0) = "   "
                ElseIf Kjd.MdMud(K, K0) <= 1.0# Then
                    Kjd.Jd(K, K0) = "OK"
                Else
                    Kjd.Jd(K, K0) = "OUT"
                End If

            Next
        Next

        Exit Sub

    End Sub

    ''' <summary>
    ''' Compression width B for section no, with the steps written into be(). A かぶり(11) of 0.0001 or
    ''' more overrides every formula. When NFhk is 0 the width is 全巾 × 100; otherwise it is formed
    ''' from the clear height at the section and capped by the buttress spacing.
    ''' </summary>
    Public Sub subBB(ByVal no As Integer, ByRef Cmp_B As Double,
            ByVal be() As Double)

        If LB.NFhk = 0 Then
            If LB.かぶり(11) < 0.0001 Then
                Cmp_B = LB(LEnum.enm寸法.esz全巾) * 100
            Else
                Cmp_B = LB.かぶり(11)
            End If
        Else
            If LB.かぶり(11) < 0.0001 Then
                If LB.FhkBe = 0 Then
                    be(0) = LB(LEnum.enm寸法.esz張出長) + LB(LEnum.enm寸法.esz扶壁厚) * 0.5
                    be(1) = LB(LEnum.enm寸法.eszハンチ厚)
                    ' Clear height: no = 0 takes 全高さ − 底版厚, no = 1 also subtracts 検討扶壁(0), and any
                    ' other no subtracts 検討扶壁(1).
                    If no = 0 Then
                        be(2) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚)
                    ElseIf no = 1 Then
                        be(2) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(0)
                    Else
                        be(2) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(1)
                    End If
                    be(0) = be(0) * 100
                    be(1) = be(1) * 100
                    ' The clear height is doubled before the division by 8, so be(2)/8 is a
                    ' quarter of it. Example: 3.0 → be(2) = 600 → 75.
                    be(2) = be(2) * 100 * 2
                    ' With FhkBe = 0, B is the smaller of be0 + be1 + be2/8 and half the clear
                    ' spacing plus be0. Example: 張出長 0.5, 扶壁厚 0.4, ハンチ厚 0.2, clear height 3.0,
                    ' 扶壁間長 3.0 → be0 70, be1 20, be3 165, be4 260, be5 200 → B = 165.
                    be(3) = be(0) + be(1) + be(2) / 8.0#
                    be(4) = LB(LEnum.enm寸法.esz扶壁間長) - LB(LEnum.enm寸法.esz扶壁厚)
                    be(4) = be(4) * 100
                    be(5) = (be(4)) * 0.5 + be(0)
                    Cmp_B = be(3)
                    If Cmp_B > be(5) Then
                        Cmp_B = be(5)
                    End If
                Else
                    be(0) = LB(LEnum.enm寸法.esz扶壁厚)
                    be(1) = LB(LEnum.enm寸法.eszハンチ厚)
                    If no = 0 Then
                        be(2) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚)
                    ElseIf no = 1 Then
                        be(2) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(0)
                    Else
                        be(2) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(1)
                    End If
                    be(0) = be(0) * 100
                    be(1) = be(1) * 100
                    be(2) = be(2) * 100 * 2
                    ' Otherwise B is the web plus two sides of be1 + be2/8, capped by the full
                    ' spacing; be(5) is not written here. Example with the same sizes: 40 + 2 ×
                    ' (20 + 75) = 230 against 300 → 230.
                    be(3) = be(0) + 2 * (be(1) + be(2) / 8.0#)
                    be(4) = LB(LEnum.enm寸法.esz扶壁間長) * 100
                    Cmp_B = be(3)
                    If Cmp_B > be(4) Then
                        Cmp_B = be(4)
                    End If
                End If

            Else
                Cmp_B = LB.かぶり(11)
            End If
        End If

        ' Rounding applies to every branch, the かぶり(11) override included.
        If Marume_Sw = 1 Then
            Cmp_B = funMarume(Cmp_B, 0.1, 0)
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Derives H, cover dc, effective depth d and, in one case, plain cover c for section no, along
    ''' with the intermediate YkA–YkD. The branch depends on 形状種類, 設計基準仕様 and SW_Fk_d. Each branch
    ''' chooses the cover from かぶり(6), (7) or (9) by the layer pattern of Tpt2 and Tpt3, and outputs
    ''' a branch leaves unset keep the caller's values.
    ''' </summary>
    Public Sub subDD(ByVal no As Integer, ByRef Cmp_hh As Double,
        ByRef Cmp_dA As Double, ByRef Cmp_dB As Double,
        ByRef Cmp_dC As Double, ByRef YkA As Double, ByRef YkB As Double,
        ByRef YkC As Double, ByRef YkD As Double)

        Dim T1() As CPoint
        T1 = New CPoint(5) {}
        For i As Integer = 0 To T1.Length - 1
            T1(i) = New CPoint
        Next i

        Dim D1() As Double
        D1 = New Double(20) {}

        If LB.形状種類 <> 2 Then

            '型枠内法勾配-------------------------------------------------------
            If LB.設計基準仕様 = 0 Then        '2021.10 道路橋拡幅で追加
                ' Two end points for 直線補間: the top at full height offset by footing, front wall
                ' and buttress top lengths, and the back at base thickness plus buttress back
                ' height.
                T1(0).x = LB(LEnum.enm寸法.eszフーチング長) + LB(LEnum.enm寸法.esz前壁厚) + LB(LEnum.enm寸法.esz扶壁頂長)
                T1(0).y = LB(LEnum.enm寸法.esz全高さ)
                T1(1).x = LB(LEnum.enm寸法.esz全奥行)
                T1(1).y = LB(LEnum.enm寸法.esz底版厚) + LB(LEnum.enm寸法.esz扶壁背高)
                ' Only the y of T1(2) is set to the section level; its x starts near zero, and
                ' D1(0) reads T1(2).x after 直線補間 has worked on the three points.
                T1(2).x = 0.0000000001
                If no = 0 Then
                    T1(2).y = LB(LEnum.enm寸法.esz底版厚) + LB(LEnum.enm寸法.esz扶壁背高)
                ElseIf no = 1 Then
                    T1(2).y = LB(LEnum.enm寸法.esz底版厚) + LB.検討扶壁(0)
                Else
                    T1(2).y = LB(LEnum.enm寸法.esz底版厚) + LB.検討扶壁(1)
                End If
                直線補間(T1(0), T1(1), T1(2))
                '型枠内法勾配(cm)-----------------------------------------------------------------
                D1(0) = T1(2).x - LB(LEnum.enm寸法.eszフーチング長)
                '-------------------------------------------------------------------------------
                If Marume_Sw = 1 Then
                    Cmp_hh = funMarume(D1(0) * 100, 0.1, 0)
                Else
                    ' Both ways round to 0.1, and the manual form rounds half up. Example: D1(0) =
                    ' 1.23456 → 123.456 → Int(1235.06) / 10 = 123.5.
                    Cmp_hh = Int(D1(0) * 100 * 10 + 0.5) / 10
                End If

                ' Cover by layers: no second or third layer → かぶり(6); a second layer only →
                ' かぶり(7); every other combination, including a third layer without a second, →
                ' かぶり(9).
                If Kjd.Tpt2(no) = 0 And Kjd.Tpt3(no) = 0 Then
                    Cmp_dA = LB.かぶり(6)
                ElseIf Kjd.Tpt2(no) > 0 And Kjd.Tpt3(no) = 0 Then
                    Cmp_dA = LB.かぶり(7)
                Else
                    Cmp_dA = LB.かぶり(9)
                End If

                ' For design spec 0 with FhkDsw = 1, the plain cover is kept in dC and dA is taken
                ' along the slope. Example: 10 at 0.2 rad → 10.2033 before funMarume.
                If LB.設計基準仕様 = 0 And LB.FhkDsw = 1 Then        '2021.10 道路橋拡幅で追加
                    Cmp_dC = Cmp_dA
                    Cmp_dA = Cmp_dA / Math.Cos(LB(LEnum.enm寸法.eszC扶壁背角))
                    Cmp_dA = funMarume(Cmp_dA, 0.1, 0)
                End If

                ' d = H − dc, using the sloped cover when that step applied.
                Cmp_dB = Cmp_hh - Cmp_dA
            Else
                If SW_Fk_d = 1 Then
                    D1(10) = LB(LEnum.enm寸法.eszC扶壁背角)
                    If no = 0 Then
                        D1(11) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚)
                    ElseIf no = 1 Then
                        D1(11) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(0)
                    Else
                        D1(11) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(1)
                    End If
                    ' Example: clear height 3.0 at 0.2 rad (tan 0.2027), 扶壁頂長 0.3, 前壁厚 0.4 → 0.608
                    ' + 0.3 + 0.2 = 1.108.
                    D1(12) = D1(11) * Math.Tan(D1(10)) + LB(LEnum.enm寸法.esz扶壁頂長) + LB(LEnum.enm寸法.esz前壁厚) * 0.5        ' 扶壁頂から前壁面まで
                    If Marume_Sw = 1 Then
                        D1(12) = funMarume(D1(12), 0.001, 0)
                    End If
                    ' Front wall thickness taken along the slope; 0.4 at 0.2 rad gives 0.40814.
                    D1(15) = LB(LEnum.enm寸法.esz前壁厚) / Math.Cos(D1(10))
                    If Marume_Sw = 1 Then
                        D1(15) = funMarume(D1(15), 0.001, 0)
                    End If
                    Dim D15 As Double = D1(15) * 100
                    If Marume_Sw = 1 Then
                        D15 = funMarume(D15, 0.1, 0)
                    End If
                    ' H is the length projected by cos of the angle plus half the sloped wall,
                    ' times 100, rounded to 0.1 with 0.501 when funMarume is off. Example: 1.108 ×
                    ' 0.98007 + 0.20407 = 1.28998 → Int(1290.48) / 10 = 129.0.
                    D1(14) = (D1(12) * Math.Cos(D1(10)) + D1(15) * 0.5) * 100
                    If Marume_Sw = 1 Then
                        D1(14) = funMarume(D1(14), 0.1, 0)
                    Else
                        D1(14) = Int(D1(14) * 10 + 0.501) / 10
                    End If

                    Cmp_hh = D1(14)

                    If Kjd.Tpt2(no) = 0 And Kjd.Tpt3(no) = 0 Then
                        Cmp_dA = LB.かぶり(6)
                    ElseIf Kjd.Tpt2(no) > 0 And Kjd.Tpt3(no) = 0 Then
                        Cmp_dA = LB.かぶり(7)
                    Else
                        Cmp_dA = LB.かぶり(9)
                    End If

                    Cmp_dB = Cmp_hh - Cmp_dA

                    ' On this branch YkB holds the angle in degrees and YkD is left untouched.
                    YkA = D1(12) * 100
                    YkB = D1(10) * 180.0# / Math.PI
                    YkC = D1(15) * 100
                Else
                    ' Without SW_Fk_d the length takes the full front wall thickness. d is derived
                    ' first, losing half the sloped wall thickness, and H is rebuilt from it.
                    D1(10) = LB(LEnum.enm寸法.eszC扶壁背角) '傾斜角
                    If no = 0 Then
                        D1(11) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) 'dh
                    ElseIf no = 1 Then
                        D1(11) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(0) 'dh
                    Else
                        D1(11) = LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB.検討扶壁(1) 'dh
                    End If
                    D1(12) = D1(11) * Math.Tan(D1(10)) + LB(LEnum.enm寸法.esz前壁厚) + LB(LEnum.enm寸法.esz扶壁頂長)
                    If Marume_Sw = 1 Then
                        D1(12) = funMarume(D1(12), 0.001, 0)
                    End If
                    If Marume_Sw = 1 Then
                        D1(14) = funMarume(D1(12) * Math.Cos(D1(10)), 0.001, 0) * 100
                    Else
                        ' Example: D1(12) = 2.0 at 0.2 rad → 1.96013 → Int(1960.63) / 10 = 196.0.
                        D1(14) = Int(D1(12) * Math.Cos(D1(10)) * 1000.0# + 0.5) / 10
                    End If

                    If Kjd.Tpt2(no) = 0 And Kjd.Tpt3(no) = 0 Then
                        Cmp_dA = LB.かぶり(6)
                    ElseIf Kjd.Tpt2(no) > 0 And Kjd.Tpt3(no) = 0 Then
                        Cmp_dA = LB.かぶり(7)
                    Else
                        Cmp_dA = LB.かぶり(9)
                    End If

                    D1(15) = LB(LEnum.enm寸法.esz前壁厚) / Math.Cos(D1(10))
                    Dim D15 As Double = D1(15) * 100
                    If Marume_Sw = 1 Then
                        D15 = funMarume(D15, 0.1, 0)
                    End If
                    D1(13) = D1(14) - Cmp_dA
                    ' d = projected length − cover − half the sloped wall, rounded to 0.1, and H
                    ' is then cover + d so both stay consistent. Example: 196.0 − 10 = 186.0; wall
                    ' 40.81 → 186.0 − 20.41 = 165.59 → 165.6, H = 175.6.
                    Cmp_dB = D1(13) - D15 / 2
                    If Marume_Sw = 1 Then
                        Cmp_dB = funMarume(Cmp_dB, 0.1, 0)
                    Else
                        Cmp_dB = Int(Cmp_dB * 10 + 0.5) / 10
                    End If
                    Cmp_hh = Cmp_dA + Cmp_dB

                    ' Here YkB holds the projected length, YkC that length minus cover, and YkD
                    ' the sloped wall thickness × 100.
                    YkA = D1(12) * 100
                    YkB = D1(14)
                    YkC = D1(13)
                    YkD = D1(15) * 100
                End If
            End If
        Else
            ' Shape 2: 全奥行 is reduced along the front wall slope by 検討扶壁(0) for no = 1 only; no =
            ' 0 and no = 2 both keep the full depth.
            D1(0) = LB(LEnum.enm寸法.esz全奥行) - (LB(LEnum.enm寸法.esz前壁水平距離) /
                    (LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz前壁鉛直部高))) * IIf(no = 1,
                    LB.検討扶壁(0), 0)
            ' Example: 全奥行 3.0, 前壁水平距離 0.6 over a height of 3.0 → slope 0.2; no = 1 with 検討扶壁(0) =
            ' 1.0 → 2.8 × cos(atan 0.2) = 2.8 × 0.98058 = 2.7456.
            D1(1) = D1(0) * Math.Cos(Math.Atan(LB(LEnum.enm寸法.esz前壁水平距離) /
                    (LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz前壁鉛直部高))))

            If Marume_Sw = 1 Then
                Cmp_hh = funMarume(D1(1) * 100, 0.1, 0)
            Else
                ' The manual rounding here goes to a whole unit, not to 0.1. Example: 274.56 →
                ' Int(275.06) = 275.
                Cmp_hh = Int(D1(1) * 100 + 0.5)
            End If

            If Kjd.Tpt2(no) = 0 And Kjd.Tpt3(no) = 0 Then
                Cmp_dA = LB.かぶり(6)
            ElseIf Kjd.Tpt2(no) > 0 And Kjd.Tpt3(no) = 0 Then
                Cmp_dA = LB.かぶり(7)
            Else
                Cmp_dA = LB.かぶり(9)
            End If
            Cmp_dB = Cmp_hh - Cmp_dA

        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Case-0 check for each section. It finds the bar gap cf, the diameter, k and j, and the layer
    ''' term Hd, then Se and Ww, and compares Ww with the allowance wm. With 示方Sw = 1 it adds the
    ''' HNT/JION check, and with K2007Sw = 1 the SC_* compressive check. pw, tt, dB, Tas2 and B must
    ''' already come from CompMud_Fhk, and the moments from the Fk = 1 pass of CompKja_Fhk.
    ''' </summary>
    Public Sub CompW_Fhk()

        Dim K As Integer
        Dim K0 As Integer

        For K = 0 To LB.検討扶壁数 - 1
            Kjd.K1(K, 0) = 1.0#
            Kjd.cc(K, 0) = LB.かぶり(8)
            If LB.かぶり(10) < 0.0001 Then
                ' K0 is reused as an Integer, so かぶり(6) × 10 is rounded to a whole number on
                ' assignment. cf divides the width left after two covers among the gaps between
                ' Tpt1 bars. Example: 扶壁厚 0.5 → 500, かぶり(6) = 7 → 70, Tpt1 = 5 → (500 − 140) / 4 =
                ' 90.
                K0 = LB.かぶり(6) * 10
                If Kjd.Tpt1(K) > 1 Then
                    Kjd.Cf(K, 0) = (LB(LEnum.enm寸法.esz扶壁厚) * 1000 - K0 * 2) / (Kjd.Tpt1(K) - 1)
                Else
                    Kjd.Cf(K, 0) = 0.0#
                End If
            Else
                Kjd.Cf(K, 0) = LB.かぶり(10) * 10
            End If

            Kjd.Fi(K, 0) = CDbl(鉄筋径(Kjd.Tk1(K), LEnum.eti鉄筋Info.実径))
            ' k comes first from funKT with the flange thickness, and x = k·d is compared with tt
            ' below. Kb and xb keep these first values.
            Kjd.Kk(K, 0) = funKT(Zr.Nn, Kjd.pw(K, 0), Kjd.tt(K, 0), Kjd.dB(K, 0))

            If Marume_Sw = 1 Then
                Kjd.Kk(K, 0) = funMarume(Kjd.Kk(K, 0), 0.000001, 0)
            End If

            Kjd.Kb(K, 0) = Kjd.Kk(K, 0)
            Kjd.xx(K, 0) = Kjd.Kk(K, 0) * Kjd.dB(K, 0)

            If Marume_Sw = 1 Then
                Kjd.xx(K, 0) = funMarume(Kjd.xx(K, 0), 0.0001, 0)
            End If

            '------------------------------------------------------------------------
            Kjd.xb(K, 0) = Kjd.xx(K, 0)

            ' If x lies within the flange, the rectangular k and j replace them and x is
            ' recomputed; otherwise j comes from funJT with the first k.
            If Kjd.xx(K, 0) <= Kjd.tt(K, 0) Then
                Kjd.Kk(K, 0) = funK(Zr.Nn, Kjd.pw(K, 0))
                If Marume_Sw = 1 Then
                    Kjd.Kk(K, 0) = funMarume(Kjd.Kk(K, 0), 0.000001, 0)
                End If

                Kjd.Jj(K, 0) = funJ(Kjd.Kk(K, 0))
                If Marume_Sw = 1 Then
                    Kjd.Jj(K, 0) = funMarume(Kjd.Jj(K, 0), 0.000001, 0)
                End If

                Kjd.xx(K, 0) = Kjd.Kk(K, 0) * Kjd.dB(K, 0)
                If Marume_Sw = 1 Then
                    Kjd.xx(K, 0) = funMarume(Kjd.xx(K, 0), 0.001, 0)
                End If

            Else
                Kjd.Jj(K, 0) = funJT(Kjd.Kk(K, 0), Kjd.tt(K, 0),
                                            Kjd.dB(K, 0))
                If Marume_Sw = 1 Then
                    Kjd.Jj(K, 0) = funMarume(Kjd.Jj(K, 0), 0.000001, 0)
                End If
            End If

            ' Hd is twice a cover difference: かぶり(7) − かぶり(6) with a second layer only, かぶり(9) −
            ' かぶり(6) with both layers. A single layer, or a third layer without a second, gives 0.
            ' Example: 7 and 12 → 10.
            If Kjd.Tpt2(K) > 0 And Kjd.Tpt3(K) = 0 Then
                Kjd.Hd(K, 0) = (LB.かぶり(7) - LB.かぶり(6)) * 2
                If LB.設計基準仕様 = 0 And LB.FhkDsw = 1 Then        '2021.10 道路橋拡幅で追加
                    Kjd.Hd(K, 0) = Kjd.Hd(K, 0) / Math.Cos(LB(LEnum.enm寸法.eszC扶壁背角))        '擁壁背面のときは不要
                    Kjd.Hd(K, 0) = funMarume(Kjd.Hd(K, 0), 0.1, 0)
                End If
            ElseIf Kjd.Tpt2(K) > 0 And Kjd.Tpt3(K) > 0 Then
                Kjd.Hd(K, 0) = (LB.かぶり(9) - LB.かぶり(6)) * 2
                If LB.設計基準仕様 = 0 And LB.FhkDsw = 1 Then        '2021.10 道路橋拡幅で追加
                    Kjd.Hd(K, 0) = Kjd.Hd(K, 0) / Math.Cos(LB(LEnum.enm寸法.eszC扶壁背角))        '擁壁背面のときは不要
                    Kjd.Hd(K, 0) = funMarume(Kjd.Hd(K, 0), 0.1, 0)
                End If
            Else
                Kjd.Hd(K, 0) = 0.0#
            End If
        Next
        '自動条件設定用計算書データ作成
        For K = 0 To LB.検討扶壁数 - 1
            ' Uses the absolute moment MA(1, 0, K) from the Fk = 1 pass.
            Kjd.Se(K, 0) = funSse(Math.Abs(Kjd.MA(1, 0, K)), Kjd.Tas2(K, 0),
                                    Kjd.Jj(K, 0), Kjd.dB(K, 0))
            If Marume_Sw = 1 Then
                Kjd.Se(K, 0) = funMarume(Kjd.Se(K, 0), 0.000001, 0)
            End If

            ' Se is scaled by (d − x + Hd/2) / (d − x), and a gap of 1e-4 or less gives 0.
            ' Example: Se = 100, d = 80, x = 20, Hd = 10 → 100 × 65 / 60 = 108.333.
            If Kjd.dB(K, 0) - Kjd.xx(K, 0) > 0.0001 Then
                Kjd.SeA(K, 0) = Kjd.Se(K, 0) *
                    (Kjd.dB(K, 0) - Kjd.xx(K, 0) + Kjd.Hd(K, 0) * 0.5) /
                    (Kjd.dB(K, 0) - Kjd.xx(K, 0))
            Else
                Kjd.SeA(K, 0) = 0.0#
            End If
            If Marume_Sw = 1 Then
                Kjd.SeA(K, 0) = funMarume(Kjd.SeA(K, 0), 0.001, 0)
            End If

            Kjd.Ef(K, 0) = 0.0#
            ' Only LB.EFai(2) is kept; the zero on the line above is overwritten.
            Kjd.Ef(K, 0) = LB.EFai(2)

            ' With both 示方Sw and K2007Sw at 0 funW applies; otherwise funW2 with the extra factors
            ' K2 and K3.
            If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                Kjd.Ww(K, 0) = funW(Kjd.K1(K, 0), Kjd.cc(K, 0),
                                    Kjd.Cf(K, 0), Kjd.Fi(K, 0),
                                    Kjd.SeA(K, 0), LB.Es, Kjd.Ef(K, 0))
            Else
                ' Example: Fck = 24, GmC(1, 0) = 1.0 → 15 / 44 + 0.7 = 1.0409.
                Kjd.K2(K, 0) = 15 / (LB.Fck / LB.GmC(1, 0) + 20) + 0.7
                If Marume_Sw = 1 Then
                    Kjd.K2(K, 0) = funMarume(Kjd.K2(K, 0), 0.001, 0)
                End If
                ' Nn counts bar layers, and Tpt3 > 0 gives 3 whatever Tpt2 is. K3 = 5(n + 2)/(7n +
                ' 8): n = 1 → 1.000, 2 → 0.909, 3 → 0.862.
                Kjd.Nn(K, 0) = 1
                If Kjd.Tpt2(K) > 0 Then Kjd.Nn(K, 0) = 2
                If Kjd.Tpt3(K) > 0 Then Kjd.Nn(K, 0) = 3
                Kjd.K3(K, 0) = (5 * (Kjd.Nn(K, 0) + 2)) / (7 * Kjd.Nn(K,
                                    0) + 8)
                If Marume_Sw = 1 Then
                    Kjd.K3(K, 0) = funMarume(Kjd.K3(K, 0), 0.001, 0)
                End If

                Kjd.Ww(K, 0) = funW2(Kjd.K1(K, 0), Kjd.cc(K, 0),
                                    Kjd.Cf(K, 0), Kjd.Fi(K, 0),
                                    Kjd.SeA(K, 0), LB.Es, Kjd.Ef(K, 0),
                                    Kjd.K2(K, 0), Kjd.K3(K, 0))
            End If
            If Marume_Sw = 1 Then
                Kjd.Ww(K, 0) = funMarume(Kjd.Ww(K, 0), 0.000001, 0)
            End If

            ' Allowance wm = cover × LB.Wlim(1). Example: 5 × 0.005 = 0.025.
            Kjd.Ks(K, 0) = LB.Wlim(1)
            Kjd.wm(K, 0) = Kjd.cc(K, 0) * Kjd.Ks(K, 0)
            If Marume_Sw = 1 Then
                Kjd.wm(K, 0) = funMarume(Kjd.wm(K, 0), 0.000001, 0)
            End If

            ' A Ww below 1e-6 passes outright; otherwise it passes when wm ≥ Ww. This verdict has
            ' no blank form.
            If Kjd.Ww(K, 0) < 0.000001 Then
                Kjd.Js(K, 0) = "OK"
            Else
                If Kjd.wm(K, 0) >= Kjd.Ww(K, 0) Then
                    Kjd.Js(K, 0) = "OK"
                Else
                    Kjd.Js(K, 0) = "OUT"
                End If
            End If

            ' This chain runs only when 示方Sw is 1; otherwise JION keeps the empty string from ini.
            ' Ww, wm and the cover are multiplied by 10 before being handed on.
            If LB.示方Sw = 1 Then
                Kjd.WL(K, 0) = funWL(Kjd.Se(K, 0), LB.Es * 1000,
                                    Kjd.Ef(K, 0))
                If Marume_Sw = 1 Then
                    Kjd.WL(K, 0) = funMarume(Kjd.WL(K, 0), 0.000001, 0)
                End If

                Kjd.dd(K, 0) = funDd(LB.GmC(1, 0), LB.Dk, Kjd.WL(K, 0),
                                    Kjd.Ww(K, 0) * 10, Kjd.wm(K, 0) * 10, LB.D0)
                If Marume_Sw = 1 Then
                    Kjd.dd(K, 0) = funMarume(Kjd.dd(K, 0), 0.001, 0)
                End If

                Kjd.CdI(K, 0) = funCd(LB.Gcl, LB.C0(5), Kjd.cc(K, 0) * 10, Kjd.dd(K,
                                    0), LB.T_)
                If Marume_Sw = 1 Then
                    Kjd.CdI(K, 0) = funMarume(Kjd.CdI(K, 0), 0.001, 0)
                End If

                ' Ratio GiA(1, 0) × CdI / Clim; 1.0 or less gives "OK".
                Kjd.HNT(K, 0) = LB.GiA(1, 0) * Kjd.CdI(K, 0) / LB.Clim
                If Marume_Sw = 1 Then
                    Kjd.HNT(K, 0) = funMarume(Kjd.HNT(K, 0), 0.000001, 0)
                End If

                If Kjd.HNT(K, 0) <= 1.0# Then
                    Kjd.JION(K, 0) = "OK"
                Else
                    Kjd.JION(K, 0) = "OUT"
                End If
            End If

            ' Uses the final k and j from above; SC_HV stores 0 for a pass and 2 for a failure.
            ' Example: Fck = 24 → limit 9.6; γV = 9.0 → "OK".
            If LB.K2007Sw = 1 Then
                Kjd.SC_V(K, 0) = funSdc(Math.Abs(Kjd.MA(1, 0, K)),
                                        Kjd.Kk(K, 0), Kjd.Jj(K, 0),
                                        Kjd.B(K, 0), Kjd.dB(K, 0))
                If Marume_Sw = 1 Then
                    Kjd.SC_V(K, 0) = funMarume(Kjd.SC_V(K, 0), 0.1, 0)
                End If
                Kjd.SC_GV(K, 0) = LB.GiA(1, 0) * Kjd.SC_V(K, 0)
                If Marume_Sw = 1 Then
                    Kjd.SC_GV(K, 0) = funMarume(Kjd.SC_GV(K, 0), 0.1, 0)
                End If
                Kjd.SC_4Fck(K, 0) = 0.4 * LB.Fck
                If Kjd.SC_GV(K, 0) <= Kjd.SC_4Fck(K, 0) Then
                    Kjd.SC_HV(K, 0) = 0.0#
                    Kjd.SC_HS(K, 0) = "OK"
                Else
                    Kjd.SC_HV(K, 0) = 2.0#
                    Kjd.SC_HS(K, 0) = "OUT"
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Shear check per section for three combinations: K0 = 0 and 1 with K1 = 0, and K0 = 0 with K1
    ''' = 1, skipping (1, 1). K1 also selects the pass of the load totals, so K1 = 1 reads SA(1, 0,
    ''' K), the only Fk = 1 case CompKja_Fhk fills. The result arrays stop at section 4 and SA's
    ''' section index at 3.
    ''' </summary>
    Public Sub CompVcd_Fhk()

        Dim K As Integer
        Dim K0 As Integer
        Dim K1 As Integer   '照査用記数
        Dim Va As Double
        Dim Vb As Double
        ' τa1(K1, K0): row 0 comes from GbC row 0, one value for both cases when SwGb = 0, and row
        ' 1 serves case 0 only; the other cells stay 0 and are not read.
        Dim τa1(,) As Double

        τa1 = New Double(2, 2) {}
        If LB.SwGb = 0 Then
            τa1(0, 0) = LB.GbC(0, 0)
            τa1(0, 1) = LB.GbC(0, 0)
        Else
            τa1(0, 0) = LB.GbC(0, 0)
            τa1(0, 1) = LB.GbC(0, 1)
        End If
        τa1(1, 0) = LB.GbC(1, 0)
        For K = 0 To LB.検討扶壁数 - 1
            '表示順序をDUMに合わせて変更
            For K1 = 0 To 1
                For K0 = 0 To 1
                    If K0 = 1 And K1 = 1 Then Exit For
                    Kjd.BTd(K, K0, K1) = funBTd(Kjd.dB(K, K0))
                    Kjd.BTp(K, K0, K1) = funBTp(Kjd.pw(K, K0), 0)
                    Kjd.BTn(K, K0, K1) = funBTn(0, 1, 0)

                    If Marume_Sw = 1 Then
                        Kjd.BTd(K, K0, K1) = funMarume(Kjd.BTd(K, K0, K1), 0.001, 0)
                        Kjd.BTp(K, K0, K1) = funMarume(Kjd.BTp(K, K0, K1), 0.001, 0)
                        Kjd.BTn(K, K0, K1) = funMarume(Kjd.BTn(K, K0, K1), 0.001, 0)
                    End If

                    ' K1 = 0 uses the case's Zr.fcd, and K1 = 1 uses Zr.fcdb.
                    If K1 = 0 Then
                        Kjd.Fvcd(K, K0, K1) = funFvcd(Zr.fcd(K0))
                    Else
                        Kjd.Fvcd(K, K0, K1) = funFvcd(Zr.fcdb)
                    End If

                    If Marume_Sw = 1 Then
                        Kjd.Fvcd(K, K0, K1) = funMarume(Kjd.Fvcd(K, K0, K1), 0.001, 0)
                    End If

                    Kjd.Vcd(K, K0, K1) = funVcd(Kjd.BTd(K, K0, K1),
                            Kjd.BTp(K, K0, K1), Kjd.BTn(K, K0, K1),
                            Kjd.Fvcd(K, K0, K1), Kjd.B(K, K0),
                            Kjd.dB(K, K0), τa1(K1, K0))

                    If Marume_Sw = 1 Then
                        Kjd.Vcd(K, K0, K1) = funMarume(Kjd.Vcd(K, K0, K1), 0.001, 0)
                    End If
                    If K1 = 0 Then
                        Va = Math.Abs(Kjd.SA(K1, K0, K))
                        Vb = Kjd.Vcd(K, K0, K1)
                    Else
                        Va = Math.Abs(Kjd.SA(K1, K0, K))
                        ' For K1 = 1 the capacity is cut to 70 %. Example: Vcd = 120 → 84.
                        Vb = Kjd.Vcd(K, K0, K1) * 0.7
                        If Marume_Sw = 1 Then
                            Vb = funMarume(Vb, 0.001, 0)
                        End If
                    End If

                    ' Design shear = |SA| × GiA(K1, K0).
                    Kjd.Vd(K, K0, K1) = Va * LB.GiA(K1, K0)

                    ' A capacity below 1e-6 gives ratio 0 and a blank verdict.
                    If Vb < 0.000001 Then
                        Kjd.VdVcd(K, K0, K1) = 0.0#
                    Else
                        Kjd.VdVcd(K, K0, K1) = Kjd.Vd(K, K0, K1) / Vb
                        ' The ratio always goes through funMarume with last argument 2, whatever
                        ' Marume_Sw is. Example: Vd = 70, Vb = 84 → 0.833 → "OK".
                        Kjd.VdVcd(K, K0, K1) = funMarume(Kjd.VdVcd(K, K0,
                                K1), 0.001, 2)
                    End If
                    If Kjd.VdVcd(K, K0, K1) = 0.0# Then
                        Kjd.JAS(K, K0, K1) = "   "
                    ElseIf Kjd.VdVcd(K, K0, K1) <= 1.0# Then
                        Kjd.JAS(K, K0, K1) = "OK"
                    Else
                        Kjd.JAS(K, K0, K1) = "OUT"
                    End If

                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Collects two governing values per column into Kje.PA: row 0 is the largest Kja.Pe over four
    ''' entries, and row 1 is the magnitude of the most negative Kjb.Pe over three entries.
    ''' </summary>
    Public Sub CompKja_Nuk()

        Dim sk1() As Double, sk2() As Double
        Dim K1, K2 As Integer

        sk1 = New Double(2) {}
        sk2 = New Double(2) {}

        sk1(0) = 0.0#       '後趾側（幅B1）
        sk1(1) = 0.0#        '中趾側（幅B2）

        ' The maximum search starts at 0, so a column whose Kja values are all negative gives 0.
        For K1 = 0 To 1
            For K2 = 0 To 3
                If Kja.Pe(K2, K1) > sk1(K1) Then
                    sk1(K1) = Kja.Pe(K2, K1)
                End If
            Next
        Next

        sk2(0) = 0.0          '後趾側（幅B1）
        sk2(1) = 0.0          '中趾側（幅B2）
        For K1 = 0 To 1
            For K2 = 0 To 2
                If Kjb.Pe(K2, K1) < sk2(K1) Then
                    sk2(K1) = Kjb.Pe(K2, K1)
                End If
            Next
            ' The minimum also starts at 0 and is negated, so it is never negative. Example:
            ' Kjb.Pe = −12, 5, −30 → −30 → 30.
            sk2(K1) = -sk2(K1)
        Next


        For K1 = 0 To 1
            Kje.PA(0, K1) = sk1(K1)
            Kje.PA(1, K1) = sk2(K1)
        Next

    End Sub


    ''' <summary>
    ''' Pull-out check for each row i of Kje.PA and case j. It forms TA = PA × width, the steel area
    ''' from the bar data and Nud from funNud, then Nd = TA × GiA(0, j), the ratio and the verdict.
    ''' CompKja_Nuk must run first.
    ''' </summary>
    Public Sub CompNud_Nuk()

        Dim i, j As Integer
        Dim fyt() As Double

        fyt = New Double(2) {}

        ' Steel factor per case, chosen as in CompMud_Fhk.
        If LB.SwGb = 0 Then
            fyt(0) = LB.GbA(0, 0)
            fyt(1) = LB.GbA(0, 0)
        Else
            fyt(0) = LB.GbA(0, 0)
            fyt(1) = LB.GbA(0, 1)
        End If

        For i = 0 To 1
            For j = 0 To 1
                ' Width is 全巾 when NFhk is 0 and half of it otherwise.
                If LB.NFhk = 0 Then
                    Kje.bb(i, j) = LB(LEnum.enm寸法.esz全巾)
                Else
                    Kje.bb(i, j) = LB(LEnum.enm寸法.esz全巾) * 0.5
                End If

                Kje.TA(i, j) = Kje.PA(i, j) * Kje.bb(i, j)

                If Marume_Sw = 1 Then

                    Kje.TA(i, j) = funMarume(Kje.TA(i, j), 0.0001, 0)
                End If


                ' A Tp1 below 0.0001 gives count and area 0. Otherwise Th1 = CInt(1000 / Tp1) × 2,
                ' and CInt rounds .5 to even. Example: 250 → 8; 300 → 3.33 → 3 → 6; 400 → 2.5 → 2
                ' → 4.
                If Kje.Tp1(i) < 0.0001 Then
                    Kje.Th1(i) = 0
                    Kje.Tas(i, j) = 0
                Else
                    Kje.Th1(i) = CInt(1000 / Kje.Tp1(i)) * 2
                    Kje.Tas(i, j) = funAs2(CDbl(鉄筋径(Kje.Tk1(i),
                                                      LEnum.eti鉄筋Info.実径)), 0,
                                           0, Kje.Th1(i), 0, 0)

                    If Marume_Sw = 1 Then
                        Kje.Tas(i, j) = funMarume(Kje.Tas(i, j), 0.01, 0)
                    End If
                End If


                Kje.Nud(i, j) = funNud(Kje.Tas(i, j), Zr.fyd(j),
                                           fyt(j))
                If Marume_Sw = 1 Then
                    Kje.Nud(i, j) = funMarume(Kje.Nud(i, j), 0.000001, 0)
                End If

                ' The ratio and verdict follow the same blank, "OK" and "OUT" rule as CompMud_Fhk.
                Kje.Nd(i, j) = Kje.TA(i, j) * LB.GiA(0, j)

                If Kje.Nud(i, j) < 0.000001 Then
                    Kje.NdNud(i, j) = 0.0#
                Else
                    Kje.NdNud(i, j) = Kje.Nd(i, j) / Kje.Nud(i, j)

                    If Marume_Sw = 1 Then
                        Kje.NdNud(i, j) = funMarume(Kje.NdNud(i, j), 0.001, 0)
                    End If
                End If

                If Kje.NdNud(i, j) = 0.0# Then
                    Kje.Jd(i, j) = "   "
                ElseIf Kje.NdNud(i, j) <= 1.0# Then
                    Kje.Jd(i, j) = "OK"
                Else
                    Kje.Jd(i, j) = "OUT"
                End If
            Next
        Next

    End Sub

End Module
