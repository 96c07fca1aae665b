' Holds program-wide switches and the design input data for one structure, and resets that data to
' starting defaults. The module-level switches start at zero and are shared by all code that reads
' this module. struct荷重 groups seven elevation, load and water-pressure values, and its ini clears
' all of them to zero. LB_Para collects the project's inputs: display formats, material values,
' partial factors, dimensions, loads, checks, hanger bars and reinforcement layouts. Its ini sizes
' every array with ReDim before giving it defaults, so ini must run before any of those arrays are
' indexed; until then they are Nothing.
Partial Module mdl構造体LB
    Public Kaburi_Max As Integer
    Public Marume_Sw As Integer

    Public SW_Fk_d As Integer = 0 'FK計算時に従来FG手順で計算するためのSW 0:しない 1:する
    Public SW_TR_P As Integer = 0 'TR,面積,P1,P2,Bをすり合わせて算出
    Public SW_TAU0 As Integer = 0 '抜き出しせん断度
    ''' <summary>
    ''' Calling ini on an existing variable gives the same all-zero state as a freshly declared
    ''' struct荷重. This lets one variable be reused without declaring a new one.
    ''' </summary>
    Structure struct荷重
        Public 標高 As Double
        Public 標高2 As Double
        Public 常時 As Double
        Public 地震時 As Double
        Public 引波時 As Double
        Public 水圧 As Double
        Public 水圧2 As Double

        Public Sub ini()
            標高 = 0
            標高2 = 0
            常時 = 0
            地震時 = 0
            引波時 = 0
            水圧 = 0
            水圧2 = 0
        End Sub
    End Structure
    Partial Structure LB_Para
        ''' <summary>
        ''' ini sets all three flags to False.
        ''' </summary>
        Public mvarDataEffectiveFlag As Boolean
        Public mvarDataModifyFlag As Boolean
        Public mvarPrintCreateFlag As Boolean
        ''' <summary>
        ''' ini sets this to "無題".
        ''' </summary>
        Private mvarPathName As String

        Private mvarfmt潮位 As String


        '-----------------------------------------------------------------------------------------------
        Private mvarfmt単重 As String
        Private mvarfmt許容 As String
        Private mvarfmt許容2 As String
        Private mvarfmtかぶり As String

        Private mvarfmt寸法 As String
        Private mvarfmt寸法2 As String
        Private mvarfmt荷重 As String
        Private mvarfmt標高 As String
        Private mvarfmt吊筋k As String
        Private mvarfmt吊筋t As String

        ''' <summary>
        ''' Back荷重土圧数 starts at 0. Backmvar荷重土圧 gets nine default PP_Para elements, and ini does not
        ''' call the elements' own ini on them.
        ''' </summary>
        Public Back荷重土圧数 As Integer
        Public Backmvar荷重土圧() As PP_Para

        Public 業務名称 As String
        Public K2007Sw As Integer
        Public 残留水圧考慮 As Boolean
        ''' <summary>
        ''' LB_Para is a Structure, so assigning one variable to another copies these array
        ''' references rather than the arrays. Both copies then share the same elements until one of
        ''' them runs ini and ReDims new arrays.
        ''' </summary>
        Public mvar形状標高() As Double
        Public 土圧B層 As Boolean
        Public 土圧C層 As Boolean
        Public 潮位MWL As Double
        Public 引波潮位名称 As String
        Public 丸めSw As Integer
        Public 鉄筋Type() As String
        Public Fck As Double
        Public Ec As Double
        Public STnm() As String
        Public Fyk1 As Double
        Public Fyk2 As Double
        Public Es As Double
        Public 吊筋降伏強度Sw As Integer
        Public Wlim() As Double
        Public かぶり() As Double
        Public 有効かぶりSw As Integer
        Public 有効かぶり() As Double
        Public GmC(,) As Double
        Public GmS(,) As Double
        Public GfD(,) As Double
        Public GfS(,) As Double
        Public GfJ(,) As Double
        Public GfH(,) As Double
        Public GfW(,) As Double
        Public GfK(,) As Double
        Public GfDs(,) As Double
        Public GfF(,) As Double
        Public GfPu(,) As Double
        Public GfDv(,) As Double
        Public GfDf(,) As Double
        Public GiA(,) As Double
        Public GbA(,) As Double
        Public GbC(,) As Double
        Public GbD(,) As Double
        Public GbB() As Double
        Public SwGb As Integer
        Public EFai() As Double
        Public GnTei As Integer
        Public 示方Sw As Integer
        Public Gcl As Double
        Public Clim As Double
        Public C0() As Double
        Public T_ As Double
        Public Dk As Double
        Public D0 As Double
        Public NFhk As Integer
        Public mvar寸法底版奥行 As Double
        Public mvar寸法全高さ As Double
        Public mvar寸法全巾 As Double
        Public mvar寸法前壁厚 As Double
        Public mvar寸法底版厚 As Double
        Public mvar寸法扶壁厚 As Double
        Public mvar寸法扶壁頂長 As Double
        Public mvar寸法扶壁背高 As Double
        Public mvar寸法ハンチ厚 As Double
        Public mvar寸法フーチング長 As Double
        Public mvar寸法フーチング厚 As Double
        Public mvar寸法フーチングハンチ As Double
        Public mvar寸法前壁水平距離 As Double
        Public mvar寸法前壁鉛直部高 As Double
        Public mvarFhkL As Double
        Public mvarFhkA As Double
        Public 荷重土圧数() As Integer
        Public mvar荷重揚圧力距離 As Double
        Public DsHH As Double
        Public DsKh As Double
        Public 底版前壁摩擦力常時 As Double
        Public 底版前壁摩擦力地震 As Double
        Public 底版背面土圧常時 As Double
        Public 底版背面土圧地震 As Double
        Public mvar検討前壁() As Knt_Para
        Public TeiSt As Integer
        Public mvar検討扶壁() As Knt_Para
        Public FcgSsw As Integer
        Public fudsw As Integer
        Public FhkDsw As Integer
        Public FGaiSw As Integer
        Public FhkBe As Integer
        Public 吊筋数 As Integer
        Public 吊筋状態 As Integer
        Public mvar吊筋h1 As Double
        Public mvar吊筋h2 As Double
        Public mvar吊筋b As Double
        Public mvar吊筋l As Double
        Public mvar吊筋k As Double
        Public mvar吊筋t As Integer
        Public mvar吊筋Dptn As Integer
        Public mvar吊筋Gb As Double
        Public mvar吊筋Alf As Double
        Public mvar吊筋x0 As Double
        Public mvar吊筋Gc As Integer
        Public mvar吊筋γi As Double
        Public mvar吊筋γf As Double
        Public 前壁鉄筋種別(,) As Integer
        Public 前壁鉄筋ピッチ() As Integer
        Public 底版鉄筋種別(,) As Integer
        Public 底版鉄筋ピッチ() As Integer
        Public フーチング鉄筋種別() As Integer
        Public フーチング鉄筋ピッチ As Integer
        Public 扶壁鉄筋種別(,) As Integer
        Public 扶壁鉄筋本数(,) As Integer
        Public 抜出鉄筋種別(,) As Integer
        Public 抜出鉄筋ピッチ() As Integer
        Public 扶壁モーメント(,) As Double
        Public 扶壁せん断(,) As Double
        Public 前壁鉄筋種別海側(,) As Integer
        Public 前壁鉄筋ピッチ海側() As Integer
        Public 底版鉄筋種別下側(,) As Integer
        Public 底版鉄筋ピッチ下側() As Integer
        Public 扶壁二枚単純ばりSw As Integer
        Public 揚圧力考慮G As Boolean
        Public mvar荷重揚圧力強度G As Double
        Public mvar荷重揚圧力距離G As Double
        Public Fu補強筋 As HokyouKin
        Public SdGsw As Integer
        ''' <summary>
        ''' This is declared as Object, so ini stores a boxed Integer 0 here. Comparisons against it
        ''' are late-bound, not Integer comparisons.
        ''' </summary>
        Public DeepBeamSw As Object

        '-----------------------------------------------------------------------------------------------

        Public Sub ini()
            mvarDataEffectiveFlag = False
            mvarDataModifyFlag = False
            mvarPrintCreateFlag = False
            mvarPathName = "無題"

            mvarfmt単重 = "####0.00"                             '単重
            mvarfmt許容 = "#####0.0"                             '許容応力度
            mvarfmt許容2 = "####0.00"                             '許容応力度

            mvarfmtかぶり = "###0"
            mvarfmtかぶり = "##0.0"


            mvarfmt荷重 = "###0.000"                             '荷重
            ' The leading plus in this format is a literal character, so 12.5 is shown as
            ' "+12.500". The same format is used for 潮位.
            mvarfmt標高 = "+##0.000"                             '標高（先頭にプラス付き）
            mvarfmt潮位 = "+##0.000"
            mvarfmt寸法 = "###0.000"                             '寸法（小数点3位で表示）
            mvarfmt寸法2 = "###0.000"
            mvarfmt吊筋k = "#0.00"
            mvarfmt吊筋t = "#0"


            Dim i As Integer
            Dim j As Integer

            Back荷重土圧数 = 0

            ' ReDim(8) gives nine elements, indices 0 through 8.
            ReDim Backmvar荷重土圧(8)

            '== 設計条件 =================================================
            業務名称 = ""                                '業務名（VB99では廃止）

            設計手法 = 1  '1:限界状態 2:許容応力度

            K2007Sw = 1   '(2017) 2:H14道示で設計 1:H24道示で設計 

            検討パターン = 1   '1:一般地 2:港湾荷重(港湾基準_小型)

            残留水圧考慮 = False                          '残留水圧を考慮するか否か
            揚圧力考慮 = False                             '一般部　港湾 2004 H19は常にFALSE

            DsSw = 0 '0:SI930 1:SI930H17 2:SI2000

            ' ReDim(4) gives five elevations, and ReDim(3) for 潮位 gives four tide levels. Both
            ' arrays are filled with 1E-10 rather than 0, so a test for exactly zero will not
            ' treat these values as zero.
            ReDim mvar形状標高(4)  '人が見る標高
            For i = 0 To mvar形状標高.GetLength(0) - 1
                mvar形状標高(i) = 0.0000000001
            Next

            土圧B層 = False '形状 ON
            土圧C層 = False '形状 ON

            ReDim 潮位(3)  '人が見る潮位  0:満潮位 1:平均潮位 2:干潮位 3:ｶｽﾀﾑ
            For i = 0 To 潮位.GetLength(0) - 1
                潮位(i) = 0.0000000001
            Next
            引波潮位名称 = ""

            丸めSw = 0  '0:丸めなし 1:丸めあり

            '== 許容応力度 ==============================================
            ReDim 許容応力度(7)

            '設計基準強度(Kgf/cm**2)
            許容応力度(0) = 24   'Fc
            '曲げ圧縮応力度(Kgf/cm**2)
            許容応力度(1) = 9
            'せん断応力度(Kgf/cm**2)
            許容応力度(2) = 0.9
            '斜め引張鉄筋の応力度(Kgf/cm**2)
            許容応力度(3) = 1.6
            '弾性係数
            許容応力度(4) = 196   'Es
            '鉄筋の許容引張応力度
            許容応力度(5) = 140   'SD345
            '鉄筋の許容引張応力度
            許容応力度(6) = 80   'SS400

            許容応力度(7) = 0.45

            ' 鉄筋Type and STnm are separate arrays that start with the same two names. Changing an
            ' entry in one does not change the other.
            ReDim 鉄筋Type(1)
            鉄筋Type(0) = "SD345"
            鉄筋Type(1) = "SS400"
            'ⅠとⅡの値
            Fck = 24
            Ec = 25

            ReDim STnm(1)
            STnm(0) = "SD345"
            STnm(1) = "SS400"

            Fyk1 = 345
            Fyk2 = 235
            Es = 200    '2.0E+6 Kg/cm2

            吊筋降伏強度Sw = 0       '0:Fyk, 1:Fsa   

            ' ReDim(272) gives 273 slots indexed by LEnum.enm荷重 members. Only the three members
            ' set below get nonzero values, and every other slot stays 0.
            ReDim 上載荷重(272)
            上載荷重(LEnum.enm荷重.ekj常時) = 10 '土砂
            上載荷重(LEnum.enm荷重.ekj地震時) = 5 '水
            上載荷重(LEnum.enm荷重.ekj引波時) = 0 '一般地

            ReDim Wlim(1)

            Wlim(0) = 0.0035  '一般部、構造体の外観を損なわないひび割れに対する許容値
            Wlim(1) = 0.004  '特殊部、構造体の外観を損なうひび割れに対する許容値


            ' ReDim(11) gives twelve cover values, and indices 10 and 11 are 0.
            ReDim かぶり(11)
            かぶり(0) = 7.0
            かぶり(1) = 5.0
            かぶり(2) = 5.0
            かぶり(3) = 7.0
            かぶり(4) = 8.0
            かぶり(5) = 8.0
            かぶり(6) = 8.0
            かぶり(7) = 12.0
            かぶり(8) = 7.0
            かぶり(9) = 16.0
            かぶり(10) = 0.0
            かぶり(11) = 0.0



            有効かぶりSw = 0 '0:未使用

            ' Only indices 0 to 5 are derived, each as the cover plus 1; for example かぶり(0) = 7
            ' gives 有効かぶり(0) = 8. Indices 6 to 11 keep ReDim's default of 0.
            ReDim 有効かぶり(11)
            有効かぶり(0) = かぶり(0) + 1
            有効かぶり(1) = かぶり(1) + 1
            有効かぶり(2) = かぶり(2) + 1
            有効かぶり(3) = かぶり(3) + 1
            有効かぶり(4) = かぶり(4) + 1
            有効かぶり(5) = かぶり(5) + 1

            ' There are twelve entries, indices 0 to 11, set one by one.
            ReDim 単重(11)
            単重(0) = 22.6 'SD345
            単重(1) = 24 'SD295
            単重(2) = 10.1   'SS400
            単重(3) = 18   'SD295
            単重(4) = 10   'SS400
            単重(5) = 20   'SD345
            単重(6) = 18   'SD295
            単重(7) = 10   'SS400
            単重(8) = 20   'SD345
            単重(9) = 18   'SD295
            単重(10) = 10   'SS400
            単重(11) = 20   'SD345

            けん引力 = 0.0000000001
            けん引位置 = 0.0000000001

            ' Each factor table below follows the same pattern. ReDim sets the size, a nested loop
            ' fills every cell with 1 using GetLength, and then a few cells are overwritten.
            ' Resizing therefore needs no change to the loops. For GmC, column 0 becomes 1.3, 1, 1
            ' and column 1 stays all 1.
            ReDim GmC(2, 1)
            For i = 0 To GmC.GetLength(0) - 1
                For j = 0 To GmC.GetLength(1) - 1
                    GmC(i, j) = 1
                Next j
            Next i
            GmC(0, 0) = 1.3
            GmC(1, 0) = 1
            GmC(2, 0) = 1
            GmC(0, 1) = 1

            ' All six cells of GmS end up as 1, because every overwrite also writes 1.
            ReDim GmS(2, 1)
            For i = 0 To GmS.GetLength(0) - 1
                For j = 0 To GmS.GetLength(1) - 1
                    GmS(i, j) = 1
                Next j
            Next i
            GmS(0, 0) = 1
            GmS(1, 0) = 1
            GmS(2, 0) = 1
            GmS(0, 1) = 1

            ' GfD is 4 by 2. Column 0 becomes 1.1, 1, 1, 0.9 and column 1 stays all 1.
            ReDim GfD(3, 1)
            For i = 0 To GfD.GetLength(0) - 1
                For j = 0 To GfD.GetLength(1) - 1
                    GfD(i, j) = 1
                Next j
            Next i
            GfD(0, 0) = 1.1
            GfD(1, 0) = 1
            GfD(2, 0) = 1
            GfD(3, 0) = 0.9
            GfD(0, 1) = 1

            ReDim GfS(3, 1)
            For i = 0 To GfS.GetLength(0) - 1
                For j = 0 To GfS.GetLength(1) - 1
                    GfS(i, j) = 1
                Next j
            Next i
            GfS(0, 0) = 1.1
            GfS(1, 0) = 1
            GfS(2, 0) = 1
            GfS(3, 0) = 0.9
            GfS(0, 1) = 1

            ReDim GfJ(3, 1)
            For i = 0 To GfJ.GetLength(0) - 1
                For j = 0 To GfJ.GetLength(1) - 1
                    GfJ(i, j) = 1
                Next j
            Next i
            ' GfJ reverses GfD's pattern: column 0 becomes 0.9, 1, 1, 1.1.
            GfJ(0, 0) = 0.9
            GfJ(1, 0) = 1
            GfJ(2, 0) = 1
            GfJ(3, 0) = 1.1
            GfJ(0, 1) = 1

            ReDim GfH(3, 1)
            For i = 0 To GfH.GetLength(0) - 1
                For j = 0 To GfH.GetLength(1) - 1
                    GfH(i, j) = 1
                Next j
            Next i
            GfH(0, 0) = 1.1
            GfH(1, 0) = 1
            GfH(2, 0) = 1
            GfH(3, 0) = 0.9
            GfH(0, 1) = 1

            ReDim GfW(3, 1)
            For i = 0 To GfW.GetLength(0) - 1
                For j = 0 To GfW.GetLength(1) - 1
                    GfW(i, j) = 1
                Next j
            Next i
            ' Column 0 becomes 0.8, 0.5, 1, 1.2, the only table here with a 0.5 entry.
            GfW(0, 0) = 0.8
            GfW(1, 0) = 0.5
            GfW(2, 0) = 1
            GfW(3, 0) = 1.2
            GfW(0, 1) = 1

            ReDim GfK(3, 1)
            For i = 0 To GfK.GetLength(0) - 1
                For j = 0 To GfK.GetLength(1) - 1
                    GfK(i, j) = 1
                Next j
            Next i
            GfK(0, 0) = 1.2
            GfK(1, 0) = 1
            GfK(2, 0) = 1
            GfK(3, 0) = 0.8
            GfK(0, 1) = 1

            ReDim GfDs(3, 1)
            For i = 0 To GfDs.GetLength(0) - 1
                For j = 0 To GfDs.GetLength(1) - 1
                    GfDs(i, j) = 1
                Next j
            Next i
            ' Every cell of GfDs ends up as 1.
            GfDs(0, 0) = 1
            GfDs(1, 0) = 1
            GfDs(2, 0) = 1
            GfDs(3, 0) = 1
            GfDs(0, 1) = 1


            ReDim GfF(3, 1)
            For i = 0 To GfF.GetLength(0) - 1
                For j = 0 To GfF.GetLength(1) - 1
                    GfF(i, j) = 1
                Next j
            Next i
            GfF(0, 0) = 1.1
            GfF(1, 0) = 1
            GfF(2, 0) = 1
            GfF(3, 0) = 0.9
            GfF(0, 1) = 1

            ReDim GfDv(3, 1)
            For i = 0 To GfDv.GetLength(0) - 1
                For j = 0 To GfDv.GetLength(1) - 1
                    GfDv(i, j) = 1
                Next j
            Next i
            ' GfDv uses the same reversed pattern as GfJ: 0.9, 1, 1, 1.1.
            GfDv(0, 0) = 0.9
            GfDv(1, 0) = 1
            GfDv(2, 0) = 1
            GfDv(3, 0) = 1.1
            GfDv(0, 1) = 1


            ReDim GfDf(3, 1)
            For i = 0 To GfDf.GetLength(0) - 1
                For j = 0 To GfDf.GetLength(1) - 1
                    GfDf(i, j) = 1
                Next j
            Next i
            GfDf(0, 0) = 1.1
            GfDf(1, 0) = 1
            GfDf(2, 0) = 1
            GfDf(3, 0) = 0.9

            GfDf(0, 1) = 1

            ' GiA has no overwrites, so all six cells stay 1.
            ReDim GiA(2, 1)
            For i = 0 To GiA.GetLength(0) - 1
                For j = 0 To GiA.GetLength(1) - 1
                    GiA(i, j) = 1
                Next j
            Next i

            ReDim GbA(2, 1)
            For i = 0 To GbA.GetLength(0) - 1
                For j = 0 To GbA.GetLength(1) - 1
                    GbA(i, j) = 1
                Next j
            Next i
            ' In GbA, both columns start with 1.1 in row 0. GbC and GbD below follow the same
            ' two-column pattern.
            GbA(0, 0) = 1.1
            GbA(1, 0) = 1
            GbA(2, 0) = 1
            GbA(0, 1) = 1.1

            ' GbB is one-dimensional with four entries, giving 1.3, 1, 1, 1.
            ReDim GbB(3)
            For i = 0 To GbB.GetLength(0) - 1
                GbB(i) = 1
            Next i
            GbB(0) = 1.3
            GbB(1) = 1

            ReDim GbC(2, 1)
            For i = 0 To GbC.GetLength(0) - 1
                For j = 0 To GbC.GetLength(1) - 1
                    GbC(i, j) = 1
                Next j
            Next i
            GbC(0, 0) = 1.3
            GbC(1, 0) = 1
            GbC(2, 0) = 1
            GbC(0, 1) = 1.3

            ReDim GbD(2, 1)
            For i = 0 To GbD.GetLength(0) - 1
                For j = 0 To GbD.GetLength(1) - 1
                    GbD(i, j) = 1
                Next j
            Next i
            GbD(0, 0) = 1.1
            GbD(1, 0) = 1
            GbD(2, 0) = 1
            GbD(0, 1) = 1.1

            LB.SwGb = 0
            ' EFai gets three entries, each 0.0001.
            ReDim EFai(2)
            For i = 0 To EFai.GetLength(0) - 1
                EFai(i) = 0.0001
            Next

            GnTei = 1             '補正係数γi

            示方Sw = 0               '0:SI990H29 1:SI980H14 2:SI2000

            Gcl = 0.0 '平均の最大値に対してCL値 ⅠC
            Clim = 0.0 '平均の最大値に対してCL値 ⅡC

            ' Both this loop and the ReDim use the literal 5, so changing the size of C0 means
            ' changing both.
            ReDim C0(5)
            For i = 0 To 5
                C0(i) = 0.0
            Next

            T_ = 0.0   '最大周長-部材厚
            Dk = 0.0   '前壁下端と底版の図心間距離

            D0 = 0.0   '柱状体が立ち上がった部分の28日の圧縮強度

            '==　Ｆｈｋ =================================================

            形状種類 = 3        '1:四辺固定 2:四辺単純 3:三辺固定一辺自由

            NFhk = 0           '輪荷重の数

            '== 形状入力 =================================================
            mvar寸法底版奥行 = 0.0000000001 '専用
            ' The main dimensions start at 1E-10, like the elevations, while the footing length,
            ' thickness and haunch start at exactly 0.0.
            mvar寸法全高さ = 0.0000000001
            mvar寸法全巾 = 0.0000000001
            mvar寸法前壁厚 = 0.0000000001
            mvar寸法底版厚 = 0.0000000001
            mvar寸法扶壁厚 = 0.0000000001
            mvar寸法扶壁頂長 = 0.0000000001
            mvar寸法扶壁背高 = 0.0000000001
            mvar寸法ハンチ厚 = 0.0000000001
            mvar寸法フーチング長 = 0.0
            mvar寸法フーチング厚 = 0.0
            mvar寸法フーチングハンチ = 0.0
            mvar寸法前壁水平距離 = 0.0000000001 '専用
            mvar寸法前壁鉛直部高 = 0.0000000001


            ' These also start at 1E-10 rather than zero.
            mvarFhkL = 0.0000000001   '・矩形格子の辺の長さ(m)
            mvarFhkA = 0.0000000001   '・辺の長さの比
            ' 土圧荷重変化点数 must be filled before the next loop, which derives 荷重土圧数 from it. That loop
            ' takes (points − 1) × 2, so the default of 3 points gives 4 for each of the three
            ' entries.
            ReDim 土圧荷重変化点数(2)
            For i = 0 To 土圧荷重変化点数.GetLength(0) - 1
                土圧荷重変化点数(i) = 3
            Next i

            ReDim 荷重土圧数(2)
            For i = 0 To 荷重土圧数.GetLength(0) - 1
                荷重土圧数(i) = (土圧荷重変化点数(i) - 1) * 2
            Next i


            ' mvar荷重土圧 is 9 by 3, and each element is reset with ini(0).
            ReDim mvar荷重土圧(8, 2)
            For i = 0 To mvar荷重土圧.GetLength(0) - 1
                For j = 0 To mvar荷重土圧.GetLength(1) - 1
                    mvar荷重土圧(i, j).ini(0)
                Next j
            Next i

            ' mvar荷重残留水圧 is 2 by 3, and its elements are reset with ini(1), unlike the ini(0) used
            ' for the earth-pressure grid.
            ReDim mvar荷重残留水圧(1, 2)
            For i = 0 To mvar荷重残留水圧.GetLength(0) - 1
                For j = 0 To mvar荷重残留水圧.GetLength(1) - 1
                    mvar荷重残留水圧(i, j).ini(1)
                Next j
            Next i


            ReDim mvar荷重引波圧(2)
            For i = 0 To mvar荷重引波圧.GetLength(0) - 1
                mvar荷重引波圧(i).ini(0)
            Next i
            ' mvar荷重地盤反力 elements use an ini that takes no argument, unlike the calls above.
            ReDim mvar荷重地盤反力(2)
            For i = 0 To mvar荷重地盤反力.GetLength(0) - 1
                mvar荷重地盤反力(i).ini()
            Next i

            mvar荷重揚圧力強度 = 0.0   '・底版面　非液状 ｔ/m2
            mvar荷重揚圧力距離 = 0.0   '・底版図心　液状  ｔ/m2

            DsLv = 0.0
            DsHH = 0.0
            ' DsKh is the only Ds value here that starts nonzero.
            DsKh = 0.1

            底版前壁摩擦力常時 = 0.0
            底版前壁摩擦力地震 = 0.0

            底版背面土圧常時 = 0.0
            底版背面土圧地震 = 0.0

            設計基準仕様 = 0

            ' mvar検討前壁 gets four check records and mvar検討扶壁 gets two, each reset with ini(False).
            ReDim mvar検討前壁(3)
            For i = 0 To mvar検討前壁.GetLength(0) - 1
                mvar検討前壁(i).ini(False)
            Next i


            検討底版 = 1           '1:矩形スラブ 2:半円スラブ
            TeiSt = 0

            ReDim mvar検討扶壁(1)
            For i = 0 To mvar検討扶壁.GetLength(0) - 1
                mvar検討扶壁(i).ini(False)
            Next i

            FcgSsw = 0
            fudsw = 0
            FhkDsw = 0
            FGaiSw = 0

            ' FhkBe defaults to 1, while the four switches above it default to 0.
            FhkBe = 1

            '== 吊筋 =================================================
            吊筋数 = 0               '吊筋数
            吊筋状態 = 0               '前後に一箇所以上ある場合 0:単独 1:複数

            mvar吊筋h1 = 0.0   '前後吊筋H1
            mvar吊筋h2 = 0.0   '前後吊筋H2

            mvar吊筋b = 0.0
            mvar吊筋l = 0.0
            ' Among the hanger-bar values, only k, t, Gb, Alf, Gc, γi and γf start nonzero.
            mvar吊筋k = 1.2
            mvar吊筋t = 2
            mvar吊筋Dptn = 0
            mvar吊筋Gb = 1.1
            mvar吊筋Alf = 1.1
            mvar吊筋x0 = 0.0
            mvar吊筋Gc = 1
            mvar吊筋γi = 1.0
            mvar吊筋γf = 1.0

            '== 鉄筋以下 =================================================

            '========= 配筋本数等 =========================================
            ReDim 前壁鉄筋種別(3, 1)
            ' This loop uses the row count of 前壁鉄筋種別 to index 前壁鉄筋ピッチ too. The pitch array must
            ' therefore have at least as many entries as the type array has rows; here both have
            ' four. The same holds for the 底版 pair below, with three each.
            ReDim 前壁鉄筋ピッチ(3)
            For i = 0 To 前壁鉄筋種別.GetLength(0) - 1
                For j = 0 To 前壁鉄筋種別.GetLength(1) - 1
                    前壁鉄筋種別(i, j) = 0
                Next
                前壁鉄筋ピッチ(i) = 0
            Next


            ReDim 底版鉄筋種別(2, 1)
            ReDim 底版鉄筋ピッチ(2)
            For i = 0 To 底版鉄筋種別.GetLength(0) - 1
                For j = 0 To 底版鉄筋種別.GetLength(1) - 1
                    底版鉄筋種別(i, j) = 0
                Next
                底版鉄筋ピッチ(i) = 0
            Next

            ' There are two footing bar types but a single pitch, which is a scalar.
            ReDim フーチング鉄筋種別(1)
            For i = 0 To フーチング鉄筋種別.GetLength(0) - 1
                フーチング鉄筋種別(i) = 0
            Next
            フーチング鉄筋ピッチ = 0

            ' Both 扶壁 arrays are 3 by 3 and are zeroed cell by cell.
            ReDim 扶壁鉄筋種別(2, 2)
            For i = 0 To 扶壁鉄筋種別.GetLength(0) - 1
                For j = 0 To 扶壁鉄筋種別.GetLength(1) - 1
                    扶壁鉄筋種別(i, j) = 0
                Next
            Next

            ReDim 扶壁鉄筋本数(2, 2)
            For i = 0 To 扶壁鉄筋本数.GetLength(0) - 1
                For j = 0 To 扶壁鉄筋本数.GetLength(1) - 1
                    扶壁鉄筋本数(i, j) = 0
                Next
            Next


            ReDim 抜出鉄筋種別(1, 1)
            For i = 0 To 抜出鉄筋種別.GetLength(0) - 1
                For j = 0 To 抜出鉄筋種別.GetLength(1) - 1
                    抜出鉄筋種別(i, j) = 0
                Next
            Next
            ReDim 抜出鉄筋ピッチ(1)
            For i = 0 To 抜出鉄筋ピッチ.GetLength(0) - 1
                抜出鉄筋ピッチ(i) = 0
            Next


            ' The loop bounds 0 To 2 and 0 To 3 are literals matching ReDim(2, 3), so a resize
            ' must update the bounds too. The same applies to the sea-side and lower-side arrays
            ' below.
            ReDim 扶壁モーメント(2, 3)
            ReDim 扶壁せん断(2, 3)
            For i = 0 To 2
                For j = 0 To 3
                    扶壁モーメント(i, j) = 0.0
                    扶壁せん断(i, j) = 0.0
                Next j
            Next i

            ' 前壁鉄筋種別海側 is 5 by 3, with a matching five-entry pitch array.
            ReDim 前壁鉄筋種別海側(4, 2)
            For i = 0 To 4
                For j = 0 To 2
                    前壁鉄筋種別海側(i, j) = 0
                Next j
            Next i
            ReDim 前壁鉄筋ピッチ海側(4)
            For i = 0 To 4
                前壁鉄筋ピッチ海側(i) = 0
            Next i

            ' 底版鉄筋種別下側 is 4 by 3, with a matching four-entry pitch array.
            ReDim 底版鉄筋種別下側(3, 2)
            For i = 0 To 3
                For j = 0 To 2
                    底版鉄筋種別下側(i, j) = 0
                Next j
            Next i
            ReDim 底版鉄筋ピッチ下側(3)
            For i = 0 To 3
                底版鉄筋ピッチ下側(i) = 0
            Next i

            扶壁二枚単純ばりSw = 0 '0:従来の設計手法 1:扶壁を二枚の単純ばりとして設計 

            揚圧力考慮G = False
            mvar荷重揚圧力強度G = 0.0
            mvar荷重揚圧力距離G = 0.0

            ' GfPu is sized and filled with 1 like the other factor tables, but no cell is
            ' overwritten afterwards.
            ReDim GfPu(3, 1)
            For i = 0 To GfPu.GetLength(0) - 1
                For j = 0 To GfPu.GetLength(1) - 1
                    GfPu(i, j) = 1
                Next j
            Next i

            ' Fu補強筋 is reset through its own ini, after every other field.
            Fu補強筋.ini()


            SdGsw = 0
            DeepBeamSw = 0

        End Sub

    End Structure

End Module
