' 計算・作図・帳票が使う列挙（値は配列の添字・データファイルの並び・比較の定数に合わせる）
Public Module LEnum
    ''' <summary>
    ''' Members take 0 and 1 in declaration order.
    ''' </summary>
    Public Enum eap揚圧力
        eap強度
        eap距離
    End Enum
    ' 係数表の2番目の添字（Write_DFile は ef 行だけ添字3を書く）
    Public Enum egkB
        ef = 0
        eLt = 1
    End Enum
    ' 上載荷重の添字（Write_DFile/Read_DFile の並び 16,32,64）
    Public Enum egkE
        e車両 = 16
        e鉄道 = 32
        e上なし = 64
    End Enum
    Public Enum egkF
        e底版前面 = 0
        eつま先 = 1
        e底版背面 = 2
    End Enum
    ' 形状標高(0..4) と 潮位(0..3) の添字
    Public Enum egkH
        e躯体頂面 = 0
        eつま先 = 1
        e底版下面 = 2
        e土圧B層上端 = 3
        e土圧C層上端 = 4
        ''' <summary>
        ''' The two groups reuse 0 to 3, so a value alone cannot tell e躯体頂面 from eAJ, and converting
        ''' such a value to text may give either name.
        ''' </summary>
        eAJ = 0
        eHWL = 1
        eMWL = 2
        eLWL = 3
    End Enum
    Public Enum egkJi
        e1次常 = 0
        e2次常 = 1
        e1次地 = 2
        e2次地 = 3
        e3次地 = 4
        e2次引 = 5
    End Enum
    Public Enum egkPT
        ept常時 = 0
        ept地震時 = 1
        ept引波時 = 2
    End Enum
    ' 許容応力度の添字（Write_DFile の行 0-3 / 7 / 4-6）
    Public Enum egkS
        eコン許圧縮 = 0
        eコン許曲圧縮 = 1
        eコン許せん断 = 2
        eコン許付着 = 3
        e鋼許引張 = 4
        e鋼許曲引張 = 5
        e鋼許せん断 = 6
        eコン許押抜せん断 = 7
    End Enum
    Public Enum egkT
        eコン = 0
        e鋼 = 1
        e計画 = 2
    End Enum
    ''' <summary>
    ''' With no explicit values, the 22 members run from 0 (eszC前壁水平中央) to 21 (esz扶壁頂長), so
    ''' inserting or reordering a member shifts every later index.
    ''' </summary>
    Public Enum enm寸法
        eszC前壁水平中央
        eszC底版半分
        eszC扶壁上端
        eszC扶壁背角
        eszハンチ厚
        eszフーチングハンチ
        eszフーチング厚
        eszフーチング長
        esz全奥行
        esz全巾
        esz全高さ
        esz前壁厚
        esz前壁厚2
        esz前壁水平距離
        esz前壁鉛直部高
        esz底版厚
        esz底版奥行
        esz張出長
        esz扶壁厚
        esz扶壁背高
        esz扶壁間長
        esz扶壁頂長
    End Enum
    ''' <summary>
    ''' The 36 members are numbered 0 to 35 in declaration order, from estH1 = 0 to est前壁傾斜角2 = 35.
    ''' </summary>
    Public Enum enm寸法2
        estH1
        estH2
        estH3
        esth4
        estl1
        estl2
        estl3
        estl4
        estL5
        estl6
        estl7
        estw1
        estW2
        estw3
        estw4
        estW5
        estW6
        estW7
        estW8
        estX0
        estX1
        estX11
        estX2
        estx21
        estx22
        estx23
        estx3
        estx4
        estX5
        esty1
        esty2
        esty21
        esty22
        esty23
        est前壁傾斜角
        est前壁傾斜角2
    End Enum
    ' 形状種類 0-3 はどれも一般壁なので、逆もたれはそれ以外の値
    Public Enum enm形状
        eskMigi = 4
    End Enum
    ''' <summary>
    ''' The members run from ehk天端高 = 0 to ehkブロック天端高 = 5.
    ''' </summary>
    Public Enum enm標高
        ehk天端高
        ehk据付高
        ehk盛土高
        ehk裏込土境界線1
        ehk裏込土境界線2
        ehkブロック天端高
    End Enum
    ' 常時/地震時/引波時は上載荷重の添字 16/32/64（LB.底版上載荷重2007 の「16以下」、Print03G）。係数表 Gf*(,) の列は 0/1 で引く
    Public Enum enm荷重
        ''' <summary>
        ''' Values 0 to 5 stay below 16, so they never collide with the condition values 16, 32 and
        ''' 64.
        ''' </summary>
        ekj標高 = 0
        ekj標高地震時 = 1
        ekj標高引波時 = 2
        ekj水圧 = 3
        ekj水圧地震時 = 4
        ekj水圧引波時 = 5
        ekj常時 = 16
        ekj地震時 = 32
        ekj引波時 = 64
        ''' <summary>
        ''' This equals ekj引波時 (64), so a test against 64 cannot tell the two apart.
        ''' </summary>
        eja優先内部摩擦角 = 64
    End Enum
    Public Enum enm荷重番号
        eno常時 = 0
        eno非常時 = 1
    End Enum
    ' GraphFrameAdjust の基準位置 1:左下 2:左上 3:右上 4:右下
    Public Enum enm調整種類
        ''' <summary>
        ''' Numbering starts at 1, so 0 is not a member.
        ''' </summary>
        eat左下 = 1
        eat左上 = 2
        eat右上 = 3
        eat右下 = 4
    End Enum
    Public Enum enm重心
        ejP1 = 1
        ejP2 = 2
        ejP3 = 3
        ejP4 = 4
        ejP5 = 5
        ejP6 = 6
        ejP7 = 7
        ejP8 = 8
        ejP9 = 9
        ejP10 = 10
        ejP11 = 11
        ejP12 = 12
        ejP13 = 13
        ejP14 = 14
        ''' <summary>
        ''' The ejs members continue from the last explicit value: ejsW = 15, ejsX = 16, ejsM = 17,
        ''' ejs式W = 18 and ejs式X = 19.
        ''' </summary>
        ejsW
        ejsX
        ejsM
        ejs式W
        ejs式X
    End Enum
    Public Enum enm高さ
        etsRWLto天端高
        etsRWLto盛土高
        etsRWLto盤上
    End Enum
    ''' <summary>
    ''' 呼称 = 0 and 実径 = 1.
    ''' </summary>
    Public Enum eti鉄筋Info
        呼称
        実径
    End Enum
    Public Enum etk吊筋
        ''' <summary>
        ''' Ten members numbered from 0 (etkX0) to 9 (etkl).
        ''' </summary>
        etkX0
        etkX1
        etkX2
        etkY0
        etkY1
        etkY2
        etkh1
        etkh2
        etkb
        etkl
    End Enum
    ' 列挙名を付けずに使う項目（mdlFigure01, mdlGen_CalB）。列挙型を Imports すると Enum.Format が Format を隠すため定数で置く
    Public Const eszC前壁水平中央 As enm寸法 = enm寸法.eszC前壁水平中央
    Public Const eszC底版半分 As enm寸法 = enm寸法.eszC底版半分
    Public Const eszハンチ厚 As enm寸法 = enm寸法.eszハンチ厚
    Public Const eszフーチングハンチ As enm寸法 = enm寸法.eszフーチングハンチ
    ''' <summary>
    ''' Each constant keeps its enum type and value, so unqualified use gives the same number as the
    ''' member, for example eszフーチング厚 = 6.
    ''' </summary>
    Public Const eszフーチング厚 As enm寸法 = enm寸法.eszフーチング厚
    Public Const eszフーチング長 As enm寸法 = enm寸法.eszフーチング長
    Public Const esz全奥行 As enm寸法 = enm寸法.esz全奥行
    Public Const esz全巾 As enm寸法 = enm寸法.esz全巾
    Public Const esz全高さ As enm寸法 = enm寸法.esz全高さ
    Public Const esz前壁厚 As enm寸法 = enm寸法.esz前壁厚
    Public Const esz前壁厚2 As enm寸法 = enm寸法.esz前壁厚2
    Public Const esz底版厚 As enm寸法 = enm寸法.esz底版厚
    Public Const esz張出長 As enm寸法 = enm寸法.esz張出長
    Public Const esz扶壁厚 As enm寸法 = enm寸法.esz扶壁厚
    Public Const esz扶壁背高 As enm寸法 = enm寸法.esz扶壁背高
    Public Const esz扶壁間長 As enm寸法 = enm寸法.esz扶壁間長
    Public Const esz扶壁頂長 As enm寸法 = enm寸法.esz扶壁頂長
    ''' <summary>
    ''' ehk据付高 = 1, ehk裏込土境界線1 = 3 and ehk裏込土境界線2 = 4.
    ''' </summary>
    Public Const ehk据付高 As enm標高 = enm標高.ehk据付高
    Public Const ehk裏込土境界線1 As enm標高 = enm標高.ehk裏込土境界線1
    Public Const ehk裏込土境界線2 As enm標高 = enm標高.ehk裏込土境界線2
    Public Const ekj常時 As enm荷重 = enm荷重.ekj常時
    Public Const ekj地震時 As enm荷重 = enm荷重.ekj地震時
    ''' <summary>
    ''' etsRWLto盤上 = 2.
    ''' </summary>
    Public Const etsRWLto盤上 As enm高さ = enm高さ.etsRWLto盤上
    ''' <summary>
    ''' These are second names for ekj常時 and ekj地震時, holding 16 and 32 like the constants above.
    ''' </summary>
    Public Const ekjh上水_常時 As enm荷重 = enm荷重.ekj常時
    Public Const ekjh上水_地震時 As enm荷重 = enm荷重.ekj地震時
End Module
