' 検討結果の項目と、計算・帳票が使う列挙（mdlTypedef1 とは別のモジュール）
Public Module mdlTypedef
    ''' <summary>
    ''' Members have no explicit values, so they count up from 0 in the order written: ekfj is 0 and
    ''' ekf長さ is 43. Adding or removing a member renumbers every member after it, and any stored or
    ''' indexed use of these values shifts with it.
    ''' </summary>
    Public Enum enm検討前壁
        ekfj
        ekfj海
        ekfσc
        ekfσc海
        ekfσs
        ekfσs海
        ekfτ0
        ekfτ0海
        ekfτc
        ekfτc海
        ekfかぶり
        ekfかぶり海
        ekfせん断力
        ekfせん断力海
        ekfモーメント
        ekfモーメント海
        ekf中立軸比
        ekf中立軸比海
        ekf動水圧y
        ekf動水圧強度
        ekf単位巾
        ekf単位巾海
        ekf合成常時
        ekf合成常時未補正
        ekf合成非常時
        ekf合成非常時未補正
        ekf周長
        ekf周長海
        ekf地震時
        ekf常時
        ekf張出長
        ekf扶壁間隔
        ekf断面積
        ekf断面積海
        ekf有効高
        ekf有効高海
        ekf標高
        ekf残留水圧
        ekf版厚
        ekf版厚海
        ekf荷重
        ekf鉄筋比
        ekf鉄筋比海
        ekf長さ
    End Enum
    ''' <summary>
    ''' Numbered the same way, from ekcBe0 = 0 to ekc長さ = 30.
    ''' </summary>
    Public Enum enm検討扶壁
        ekcBe0
        ekcBe1
        ekcBe2
        ekcBe3
        ekcBe4
        ekcBe5
        ekcj
        ekcσc
        ekcσs
        ekcτ0
        ekcτc
        ekcかぶり
        ekcせん断力
        ekcモーメント
        ekc中立軸位置
        ekc中立軸比
        ekc単位巾
        ekc周長
        ekc扶壁長
        ekc扶壁高
        ekc断面積
        ekc断面積1
        ekc有効高
        ekc有効高1
        ekc有効高2
        ekc有効高3
        ekc有効高4
        ekc版厚
        ekc鉄筋比
        ekc鉄筋量
        ekc長さ
    End Enum
    ''' <summary>
    ''' Numbered the same way, from enk作用力 = 0 to enk鉄筋量 = 8.
    ''' </summary>
    Public Enum enm検討抜出
        enk作用力
        enk作用巾
        enk列数
        enk必要鉄筋量
        enk抜出力
        enk本数
        enk許容応力度
        enk鉄筋応力度
        enk鉄筋量
    End Enum
    ''' <summary>
    ''' Numbered the same way, from ekmdS = 0 to ekm長さ = 35.
    ''' </summary>
    Public Enum enm検討フーチング
        ekmdS
        ekmH2
        ekmhS
        ekmj
        ekmjS
        ekmkS
        ekmL2
        ekmP6
        ekmp6e
        ekmpS
        ekmσc
        ekmσs
        ekmτ0
        ekmτc
        ekmかぶり
        ekmせん断力
        ekmせん断力地震時
        ekmせん断力地震時0
        ekmせん断力常時
        ekmモーメント
        ekmモーメント地震時
        ekmモーメント地震時0
        ekmモーメント常時
        ekm中立軸比
        ekm単位巾
        ekm周長
        ekm地震時p4
        ekm地震時p5
        ekm常時p4
        ekm常時p5
        ekm断面積
        ekm有効高
        ekm版厚
        ekm版厚補正後
        ekm鉄筋比
        ekm長さ
    End Enum
    ' ekjAs2: GmC の1番目の添字（鋼）、ekjCl: C0 の添字
    Public Enum enmTypes
        ''' <summary>
        ''' The value 1 is within the three rows LB.ini gives GmC, and 2 is within the six entries
        ''' it gives C0.
        ''' </summary>
        ekjAs2 = 1
        ekjCl = 2
    End Enum
    ' かぶり(4)=フーチング上、(5)=フーチング下
    Public Enum enmかぶり
        ''' <summary>
        ''' LB.ini sets かぶり(4) and かぶり(5) to 8.0, so 有効かぶり at these indexes starts at 9.0.
        ''' </summary>
        ekj基礎上_鉄筋mm = 4
        ekj基礎下_鉄筋mm = 5
    End Enum
    ' LB.検討パターン 0:常時のみ 1:地震時 2:引き波時
    Public Enum enm地震波検討
        ''' <summary>
        ''' LB.ini sets 検討パターン to 1, the value of ek_地震時.
        ''' </summary>
        ek_常時 = 0
        ek_地震時 = 1
        ek_引き波検討 = 2
    End Enum
    ' LB.形状種類 0:ﾌｰﾁﾝｸﾞ台形 1:ﾌｰﾁﾝｸﾞ水平
    Public Enum enm支持条件
        ekjフーチング = 0
        ekjパイルベント形式 = 1
    End Enum
    ' 許容応力度の添字（egkS の並び）
    Public Enum enm許容応力度
        fbal = 3
        ftl = 4
        fsl = 5
    End Enum
    Public Enum EnumWlim
        Max = 0
        Min = 1
    End Enum
    Public Enum egjEFai
        ''' <summary>
        ''' The values 0 to 2 cover the three entries LB.ini gives EFai.
        ''' </summary>
        e演算値 = 0
        eコン = 1
        e鉄筋 = 2
    End Enum
    ' 単重の添字 1:鉄筋コンクリート 3-5/6-8/9-11:裏込土A/B/C（湿潤・水中・飽和）
    Public Enum ekj_土質
        ''' <summary>
        ''' The value 2 is skipped, and every value from 1 to 11 fits in the twelve entries LB.ini
        ''' gives 単重.
        ''' </summary>
        etd鉄筋コンクリート = 1
        etd第1層_常水以下 = 3
        etd第1層_設計常時 = 4
        etd第1層_設計地震時 = 5
        etd第2層_常水以下 = 6
        etd第2層_設計常時 = 7
        etd第2層_設計地震時 = 8
        etd第3層_常水以下 = 9
        etd第3層_設計常時 = 10
        etd第3層_設計地震時 = 11
    End Enum
    ' LB.設計手法 0:許容応力度法
    Public Enum enc設計手法
        長期 = 0
    End Enum
    ' 潮位の添字 2:RWL（残留水位）
    Public Enum etd潮位
        常時 = 2
    End Enum
End Module
