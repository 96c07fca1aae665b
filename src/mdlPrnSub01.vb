''' <summary>
''' Writes the design-conditions report as a tagged text stream to PRINT01.PDT, drawing every value
''' from the global LB record. The lines are a title, a line built from the data file's name, "$M"
''' section headers, "$0"/"$1" references to layout files, and rows that start with a number. Which
''' sections and rows appear depends on LB.検討パターン, LB.けん引力, LB.設計手法 and LB.形状種類. After the text
''' sections it writes a companion LB_108.PZK drawing of the block's side, front and top views
''' through mdlFigure01. It closes that file before ending the stream with "$E", so two file numbers
''' are open at the same time.
''' </summary>
Module mdlPrnSub01
    ''' <summary>
    ''' 一般図作成
    ''' </summary>
    Public Sub Print01()

        ' FreeFile gives the next unused number; CreatePzkFile later takes a second number while
        ' this one is still open.
        Dim intFno1 As Integer = FreeFile()

        ' OpenMode.Output truncates any existing PRINT01.PDT, so each call rewrites the whole
        ' report; the Print folder under APPPATH must already exist or FileOpen throws.
        FileOpen(intFno1, APPPATH & "\Print\PRINT01.PDT", OpenMode.Output)

        PrintLine(intFno1, "設計条件") 'ＴＩＴＬＥ
        ' The second line is built by DateTimeforPrn2 from the data file's name without its
        ' extension.
        PrintLine(intFno1, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE))) 'ＤＡＴＡ
        PrintLine(intFno1, "$M0 設計条件")
        PrintLine(intFno1, "$1  L2.pfm")

        PrintLine(intFno1, "$M1 形状寸法")
        PrintLine(intFno1, "$0  LB_101.PFM")
        ' The three format sections right-align the value in 8 characters and add an explicit
        ' sign: 1.5 gives "  +1.500", -2.25 gives "  -2.250", and zero gives "   0.000" with no
        ' sign.
        PrintLine(intFno1, "01  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk天端高)))
        PrintLine(intFno1, "02  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk盛土高)))
        PrintLine(intFno1, "03  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehkブロック天端高)))
        PrintLine(intFno1, "04  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk据付高)))
        PrintLine(intFno1, "$M1 潮位")
        PrintLine(intFno1, "$0  LB_102.PFM")
        PrintLine(intFno1, "01  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.潮位(0)))
        PrintLine(intFno1, "02  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.潮位(1)))
        PrintLine(intFno1, "03  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.潮位(2)))
        PrintLine(intFno1, "04  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.潮位(3)))
        PrintLine(intFno1, "$M1 単位体積重量")
        PrintLine(intFno1, "$0  LB_103.PFM")
        ' The rows do not follow index order: row 01 is 単重(1), 02 is 単重(0) and 05 is 単重(2). Keep
        ' each row number paired with its index when editing.
        PrintLine(intFno1, "01  " & String.Format("{0,8:0.00}", LB.単重(1))) 'ｺﾝｸﾘｰﾄ(ﾌﾞﾛｯｸ)
        PrintLine(intFno1, "02  " & String.Format("{0,8:0.00}", LB.単重(0))) 'ｺﾝｸﾘｰﾄ(中詰)
        PrintLine(intFno1, "03  " & String.Format("{0,8:0.00}", LB.単重(3))) '土砂（水位上）
        PrintLine(intFno1, "04  " & String.Format("{0,8:0.00}", LB.単重(4))) '土砂（水位下）
        PrintLine(intFno1, "05  " & String.Format("{0,8:0.00}", LB.単重(2))) '間詰石
        ' Both effective weights subtract 単重(2), the value printed as row 05; for example 23.00 -
        ' 10.10 prints "   12.90".
        PrintLine(intFno1, "06  " & String.Format("{0,8:0.00}", LB.単重(1) - LB.単重(2))) '有効重量（ﾌﾞﾛｯｸ）
        PrintLine(intFno1, "07  " & String.Format("{0,8:0.00}", LB.単重(0) - LB.単重(2))) '有効重量（中詰）

        PrintLine(intFno1, "$M1 上載荷重")
        ' Pattern 0 prints one surcharge value. Pattern 1 adds the 地震時 surcharge under the 地震時 label.
        ' Every other value adds the 引波時 surcharge under 引き波時.
        If LB.検討パターン = 0 Then
            PrintLine(intFno1, "$0  LB_104a.PFM")
            PrintLine(intFno1, "01  " & String.Format("{0,8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj常時)))
        ElseIf LB.検討パターン = 1 Then
            PrintLine(intFno1, "$0  LB_104b.PFM")
            PrintLine(intFno1, "01  " & String.Format("{0,8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj常時)))
            PrintLine(intFno1, "02  " & String.Format("{0,8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj地震時)))
            ' Row 003 carries a text label for row 02 rather than a number; the pattern 2 branch
            ' below prints its own label.
            PrintLine(intFno1, "003 地震時")
        Else
            PrintLine(intFno1, "$0  LB_104b.PFM")
            PrintLine(intFno1, "01  " & String.Format("{0,8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj常時)))
            PrintLine(intFno1, "02  " & String.Format("{0,8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj引波時)))
            PrintLine(intFno1, "003 引き波時")
        End If

        ' The 0.00001 threshold skips the section for zero, negative or near-zero values, so
        ' floating-point residue does not print an empty traction block.
        If LB.けん引力 > 0.00001 Then
            PrintLine(intFno1, "$M1 けん引力")
            PrintLine(intFno1, "$0  LB_109.PFM")
            PrintLine(intFno1, "01  " & String.Format("{0,8:0.000}", LB.けん引力))
            ' The position uses the same signed 8-character format as the elevations.
            PrintLine(intFno1, "02  " & String.Format("{0,8:+0.000;-0.000;0.000}", LB.けん引位置))

        End If
        '許容応力度or材料の特性値
        If LB.設計手法 = 0 Then

            ' 設計手法 = 0 prints allowable stresses and any other value prints material
            ' characteristic values. The safety-factor block below needs exactly 1, so other
            ' nonzero values print characteristic values but no factors.
            PrintLine(intFno1, "$M1 許容応力度")

            PrintLine(intFno1, "$1  LB_105.PFM")

            ' The "-8" alignment left-justifies in 8 characters: 24 gives "24.0    ".
            PrintLine(intFno1, "01  " & String.Format("{0,-8:0.0}", LB.許容応力度(0)))
            PrintLine(intFno1, "02  " & String.Format("{0,-8:0.0}", LB.許容応力度(1)))
            PrintLine(intFno1, "03  " & String.Format("{0,-8:0.00}", LB.許容応力度(2)))
            ' Row 10 is written between rows 03 and 04 and takes index 7, not 3.
            PrintLine(intFno1, "10  " & String.Format("{0,-8:0.00}", LB.許容応力度(7))) ' 引張応力度（荷重組合せ時）
            PrintLine(intFno1, "04  " & String.Format("{0,-8:0.00}", LB.許容応力度(3)))
            PrintLine(intFno1, "05  " & String.Format("{0,-8:0.0}", LB.許容応力度(4)))
            PrintLine(intFno1, "06  " & String.Format("{0,-8:0.0}", LB.許容応力度(5)))
            PrintLine(intFno1, "07  " & String.Format("{0,-8:0.0}", LB.許容応力度(6)))

            ' The rebar type strings are printed as they are, with no padding or formatting.
            PrintLine(intFno1, "08  " & LB.鉄筋Type(0)) '主鉄筋種類
            PrintLine(intFno1, "09  " & LB.鉄筋Type(1)) '用心鉄筋種類 

        Else
            PrintLine(intFno1, "$M1 材料の特性値")
            PrintLine(intFno1, "$1  LG_105.PFM")
            PrintLine(intFno1, "01  " & String.Format("{0,-8:0.0}", LB.Fck))
            PrintLine(intFno1, "02  " & String.Format("{0,-8:0.0}", LB.Ec))
            PrintLine(intFno1, "03  " & String.Format("{0,-8:0.0}", LB.Fyk1))
            PrintLine(intFno1, "04  " & String.Format("{0,-8:0.0}", LB.Es))
            PrintLine(intFno1, "05  " & String.Format("{0,-8:0.0}", LB.Fyk2))
            PrintLine(intFno1, "06  " & LB.STnm(0))
            PrintLine(intFno1, "07  " & LB.STnm(1))

        End If

        '主鉄筋被り
        PrintLine(intFno1, "$M1 主鉄筋純被り")

        ' Shape types 0 and 1 print seven cover rows with LB_106a. Every other value prints five
        ' rows with LB_106b and leaves out かぶり(4) and かぶり(5). In both branches row 03 comes from
        ' index 8.
        If LB.形状種類 = 0 Or LB.形状種類 = 1 Then '0:全断面,1：傾斜断面
            PrintLine(intFno1, "$0  LB_106a.PFM")
            PrintLine(intFno1, "01  " & String.Format("{0,-8:0.0}", LB.かぶり(0)))
            PrintLine(intFno1, "02  " & String.Format("{0,-8:0.0}", LB.かぶり(1)))
            PrintLine(intFno1, "03  " & String.Format("{0,-8:0.0}", LB.かぶり(8)))
            PrintLine(intFno1, "04  " & String.Format("{0,-8:0.0}", LB.かぶり(3)))
            PrintLine(intFno1, "05  " & String.Format("{0,-8:0.0}", LB.かぶり(2)))
            PrintLine(intFno1, "06  " & String.Format("{0,-8:0.0}", LB.かぶり(5)))
            PrintLine(intFno1, "07  " & String.Format("{0,-8:0.0}", LB.かぶり(4)))
        Else
            PrintLine(intFno1, "$0  LB_106b.PFM")
            PrintLine(intFno1, "01  " & String.Format("{0,-8:0.0}", LB.かぶり(0)))
            PrintLine(intFno1, "02  " & String.Format("{0,-8:0.0}", LB.かぶり(1)))
            PrintLine(intFno1, "03  " & String.Format("{0,-8:0.0}", LB.かぶり(8)))
            PrintLine(intFno1, "04  " & String.Format("{0,-8:0.0}", LB.かぶり(3)))
            PrintLine(intFno1, "05  " & String.Format("{0,-8:0.0}", LB.かぶり(2)))
        End If
        '安全係数
        If LB.設計手法 = 1 Then
            PrintLine(intFno1, "$M1 安全係数")

            PrintLine(intFno1, "$1  L2.PFM")
            PrintLine(intFno1, "01    a) 材料係数 γm")
            PrintLine(intFno1, "$0  LG_109a.pfm")

            ' For each two-dimensional factor only elements (0,0), (0,1) and (1,0) are printed;
            ' (1,1) is never written. "{0,-4:0.00}" turns 1.3 into "1.30".
            PrintLine(intFno1, "00  " & String.Format("{0,-4:0.00}", LB.GmC(0, 0))) 'コンクリート
            PrintLine(intFno1, "01  " & String.Format("{0,-4:0.00}", LB.GmC(0, 1)))
            PrintLine(intFno1, "02  " & String.Format("{0,-4:0.00}", LB.GmC(1, 0)))

            PrintLine(intFno1, "10  " & String.Format("{0,-4:0.00}", LB.GmS(0, 0))) '鋼材
            PrintLine(intFno1, "11  " & String.Format("{0,-4:0.00}", LB.GmS(0, 1)))
            PrintLine(intFno1, "12  " & String.Format("{0,-4:0.00}", LB.GmS(1, 0)))
            PrintLine(intFno1, "$0  L3.PFM")
            PrintLine(intFno1, "02    b) 荷重係数 γf")
            PrintLine(intFno1, "$0  LG_109b.pfm")
            PrintLine(intFno1, "04  " & String.Format("{0,-4:0.00}", LB.GfD(0, 0))) '死荷重
            PrintLine(intFno1, "05  " & String.Format("{0,-4:0.00}", LB.GfD(0, 1)))
            PrintLine(intFno1, "06  " & String.Format("{0,-4:0.00}", LB.GfD(1, 0)))

            PrintLine(intFno1, "07  " & String.Format("{0,-4:0.00}", LB.GfS(0, 0))) '上載・けん引力
            PrintLine(intFno1, "08  " & String.Format("{0,-4:0.00}", LB.GfS(0, 1)))
            PrintLine(intFno1, "09  " & String.Format("{0,-4:0.00}", LB.GfS(1, 0)))

            PrintLine(intFno1, "10  " & String.Format("{0,-4:0.00}", LB.GfJ(0, 0))) '地盤変動の影響
            PrintLine(intFno1, "11  " & String.Format("{0,-4:0.00}", LB.GfJ(0, 1)))
            PrintLine(intFno1, "12  " & String.Format("{0,-4:0.00}", LB.GfJ(1, 0)))

            PrintLine(intFno1, "13  " & String.Format("{0,-4:0.00}", LB.GfH(0, 0))) '変動海水圧
            PrintLine(intFno1, "14  " & String.Format("{0,-4:0.00}", LB.GfH(0, 1)))
            PrintLine(intFno1, "15  " & String.Format("{0,-4:0.00}", LB.GfH(1, 0)))

            PrintLine(intFno1, "16  " & String.Format("{0,-4:0.00}", LB.GfW(0, 0))) '波力
            PrintLine(intFno1, "17  " & String.Format("{0,-4:0.00}", LB.GfW(0, 1)))
            PrintLine(intFno1, "18  " & String.Format("{0,-4:0.00}", LB.GfW(1, 0)))

            ' Only two elements of GfK are printed, as rows 19 and 21, and row 20 is skipped.
            PrintLine(intFno1, "19  " & String.Format("{0,-4:0.00}", LB.GfK(0, 0))) '変動揚圧力（耐震）
            PrintLine(intFno1, "21  " & String.Format("{0,-4:0.00}", LB.GfK(1, 0))) '変動揚圧力（保安）

            ' GfDs prints only (0,1) and (1,0), as rows 23 and 24; its (0,0) element is not
            ' written.
            PrintLine(intFno1, "23  " & String.Format("{0,-4:0.00}", LB.GfDs(0, 1))) '波圧等それ以外
            PrintLine(intFno1, "24  " & String.Format("{0,-4:0.00}", LB.GfDs(1, 0)))

            PrintLine(intFno1, "25  " & String.Format("{0,-4:0.00}", LB.GfF(0, 0))) '地震時慣性力
            PrintLine(intFno1, "26  " & String.Format("{0,-4:0.00}", LB.GfF(0, 1)))
            PrintLine(intFno1, "27  " & String.Format("{0,-4:0.00}", LB.GfF(1, 0)))

            PrintLine(intFno1, "28  " & String.Format("{0,-4:0.00}", LB.GfDv(0, 0))) '死荷重
            PrintLine(intFno1, "29  " & String.Format("{0,-4:0.00}", LB.GfDv(0, 1)))
            PrintLine(intFno1, "30  " & String.Format("{0,-4:0.00}", LB.GfDv(1, 0)))

            PrintLine(intFno1, "31  " & String.Format("{0,-4:0.00}", LB.GfDf(0, 0))) '上載・けん引力
            PrintLine(intFno1, "32  " & String.Format("{0,-4:0.00}", LB.GfDf(0, 1)))
            PrintLine(intFno1, "33  " & String.Format("{0,-4:0.00}", LB.GfDf(1, 0)))

            PrintLine(intFno1, "$0  L3.PFM")
            PrintLine(intFno1, "02    c) 部材係数 γb")

            PrintLine(intFno1, "$0  LG_109c.pfm")

            ' Rows 19 to 30 reuse numbers already written in block b, but they follow a different
            ' layout reference (LG_109c or LG_109d).
            PrintLine(intFno1, "19  " & String.Format("{0,-4:0.00}", LB.GbA(0, 0))) 'コンクリート
            PrintLine(intFno1, "20  " & String.Format("{0,-4:0.00}", LB.GbA(0, 1)))
            PrintLine(intFno1, "21  " & String.Format("{0,-4:0.00}", LB.GbA(1, 0)))

            ' GbB is one-dimensional; its two elements go to rows 22 and 24.
            PrintLine(intFno1, "22  " & String.Format("{0,-4:0.00}", LB.GbB(0))) 'その他
            PrintLine(intFno1, "24  " & String.Format("{0,-4:0.00}", LB.GbB(1)))

            PrintLine(intFno1, "25  " & String.Format("{0,-4:0.00}", LB.GbC(0, 0))) 'すべり・浮き上り
            PrintLine(intFno1, "26  " & String.Format("{0,-4:0.00}", LB.GbC(0, 1)))
            PrintLine(intFno1, "27  " & String.Format("{0,-4:0.00}", LB.GbC(1, 0)))

            PrintLine(intFno1, "$0  L3.PFM")
            PrintLine(intFno1, "02    d) 構造物係数 γi")

            PrintLine(intFno1, "$0  LG_109d.pfm")
            PrintLine(intFno1, "28  " & String.Format("{0,-4:0.00}", LB.GiA(0, 0)))
            PrintLine(intFno1, "29  " & String.Format("{0,-4:0.00}", LB.GiA(0, 1)))
            PrintLine(intFno1, "30  " & String.Format("{0,-4:0.00}", LB.GiA(1, 0)))

        End If

        '形状図
        PrintLine(intFno1, "$M1 形状図")
        PrintLine(intFno1, "$1  1行.pfm")
        ' This line names LB_108.PZK, the file created just below; the two names must stay
        ' identical.
        PrintLine(intFno1, "$0                  LB_108.PZK")
        'PZKﾌｧｲﾙ作成 
        Dim Fno As Integer = mdlPrnSub90.CreatePzkFile("LB_108.PZK", "一般形状図", 40, 58)

        ' Ptxt is the placement point for each view: (2500, 600) for the side view, then it is
        ' reassigned to (300, 600) for the front and (2500, 3300) for the top.
        Dim Ptxt As New CPoint
        Ptxt.xy(2500, 600)

        ' MaxB is the larger of full width and full depth: width 2.0 and depth 2.5 give 2.5. When
        ' they are equal the Else branch picks the depth, which is the same value.
        Dim MaxB As Double
        If LB.寸法(LEnum.enm寸法.esz全巾) > LB.寸法(LEnum.enm寸法.esz全奥行) Then
            MaxB = LB.寸法(LEnum.enm寸法.esz全巾)
        Else
            MaxB = LB.寸法(LEnum.enm寸法.esz全奥行)
        End If

        Dim R As New CRect

        ' The rectangle is built from 0, 全高さ, MaxB and 0, so it spans the full height and the
        ' larger plan dimension. Only the side view receives it.
        R.f(0, LB.寸法(LEnum.enm寸法.esz全高さ), MaxB, 0)

        ' All three views are drawn with the same size arguments and the same drawing flags. Only
        ' the position and the alignment change: 左下 here, 右上 for the front and 左上 for the top.
        Call mdlFigure01.BlockSide(Fno, Ptxt, 1500, 1800, R, LEnum.enm調整種類.eat左下, mdl構造体LB.enmDrawFlag.eBLo Or mdl構造体LB.enmDrawFlag.eBFr Or mdl構造体LB.enmDrawFlag.edimH)

        Ptxt.x = 300
        Ptxt.y = 600

        Call mdlFigure01.BlockFront(Fno, Ptxt, 1500, 1800, LEnum.enm調整種類.eat右上, mdl構造体LB.enmDrawFlag.eBLo Or mdl構造体LB.enmDrawFlag.eBFr Or mdl構造体LB.enmDrawFlag.edimH)

        Ptxt.x = 2500
        Ptxt.y = 3300

        Call mdlFigure01.BlockTop(Fno, Ptxt, 1500, 1800, LEnum.enm調整種類.eat左上, mdl構造体LB.enmDrawFlag.eBLo Or mdl構造体LB.enmDrawFlag.eBFr Or mdl構造体LB.enmDrawFlag.edimH)

        ' The PZK file is closed before the report is ended, so the drawing is complete by the
        ' time "$E" is written.
        FileClose(Fno)

        ' "$E" is the last line written to the stream.
        PrintLine(intFno1, "$E")

        FileClose(intFno1)

    End Sub

End Module
