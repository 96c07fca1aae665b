' Writes two report data files for a footing design. Print04 writes PRINT04.PDT and Print04G
' writes PRINT04G.PDT, each under APPPATH\Print. Both emit tagged text lines: "$M0"/"$M1" lines
' carry section headings, and "$0"/"$1" lines name a .PFM layout, sometimes followed by a .PZK
' drawing. Numbered lines such as "002 12.345" carry values and come right after the layout line
' they are listed under. Figures are drawn into separate drawing files through handles from
' CreatePzkFile, and each handle is closed before the next drawing is created. All values are read
' from the shared objects LB, Kjc and Zr and from flags such as SW_TAU0 and Marume_Sw, so those
' must already hold a finished calculation before either procedure runs.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
''' <summary>
''' Holds two parameterless procedures. Neither returns a value; each writes its whole output file
''' in one pass and closes it at its end. Which layouts and lines appear depends only on the pattern
''' and switch flags read from LB along the way.
''' </summary>
Module mdlPrnSub04
    ''==========================================================================================
    ' *  機能      :出力書式による、印刷を実行する
    ' *  返り値    :
    ' *  機能説明  :地震時、引き波時の計算時の検討を行なう。フーチングの設計
    ' *  備考      :

    Sub Print04()
        '##################
        '#### フーチングの設計
        '##################
        Dim KJ, Kl, KN, Kfp As Integer
        Dim ij As Integer
        Dim str1 As String
        Dim Pw, Tw, Mw As Double
        Dim KETA As Integer
        Dim i, j, J0 As Integer
        Dim A, B, C, D, Ht1, Ht2 As Double
        Dim KeepW2 As Double
        Dim zeta As Double
        Dim XP As New CPoint
        Dim DD As Integer
        Dim 増 As Double
        Dim VX As New CRect
        Dim DX As Double
        Dim 荷重 As enm荷重
        Dim S2(5), S3(5) As Double

        ' FreeFile gives the next unused file number. Kfp stays open for the whole procedure and
        ' is closed at its last line, so every PrintLine in between goes to PRINT04.PDT in call
        ' order.
        Kfp = FreeFile()
        ' Output mode creates the file or truncates an existing one, so each run replaces the
        ' previous report data rather than appending to it.
        FileOpen(Kfp, APPPATH & "\Print\PRINT04.PDT", OpenMode.Output)
        PrintLine(Kfp, "フーチングの設計")
        ' The second line stamps the data file's bare name: DATAFILE "D:\work\site.dat" gives
        ' "site", which is passed to DateTimeforPrn2.
        PrintLine(Kfp, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))

        Dim KK As Integer
        Dim S1, S4 As Double
        Dim 先行鉄筋径 As Double
        Dim src(4) As Double
        ' Only indices 0 to 2 are filled, leaving src(3) and src(4) at zero. src(0) and src(1)
        ' feed self-weight, uplift and combined load below, while src(2) is used only for the
        ' third ground reaction.
        For KK = 0 To 2
            src(KK) = LB.compフーチング位置(KK)
        Next
        PrintLine(Kfp, "$M0 フーチングの設計")
        PrintLine(Kfp, "$1  1行.pfm")
        PrintLine(Kfp, "$M1 設計荷重")
        PrintLine(Kfp, "$0  0行.pfm")

        ' IIf returns Object, hence the CInt. 検討パターン 0 gives an upper bound of 0, so only the
        ' ordinary case is printed. Any other value gives 1, adding a second pass for the seismic
        ' case, or for 引き波 when the pattern is 2.
        For J0 = 0 To CInt(IIf(LB.検討パターン = 0, 0, 1))
            If J0 = 0 Then
                ' In the first pass the layout line is tagged "$0", in the second "$1". The
                ' drawing named on the line is the one CreatePzkFile builds just after, so both
                ' names must be changed together.
                PrintLine(Kfp, "$0  LB_402a.PFM      LB_402a.PZK")
                DD = CreatePzkFile("LB_402a.pzk", "前壁の設計 設計荷重 常時", 40, 20)
                PrintLine(Kfp, "001 ａ）常時")
                荷重 = enm荷重.ekj常時
                XP.y = 500
            ElseIf J0 = 1 Then
                ' Only pattern 2 with uplift switches the second pass to the LB_402b layout, which
                ' carries the 031/032 uplift fields written further down. In every other case the
                ' LB_402a layout is reused with the LB_402b drawing.
                If LB.検討パターン = 2 And LB.揚圧力考慮 Then
                    PrintLine(Kfp, "$1  LB_402b.PFM      LB_402b.PZK")
                Else
                    PrintLine(Kfp, "$1  LB_402a.PFM      LB_402b.PZK")
                End If
                DD = CreatePzkFile("LB_402b.pzk", "前壁の設計 設計荷重 地震時", 40, 20)
                PrintLine(Kfp, "001 " & IIf(LB.検討パターン = 2, "ｂ）引き波時", "ｂ）地震時"))
                荷重 = IIf(LB.検討パターン = 2, enm荷重.ekj引波時, enm荷重.ekj地震時)
                ' XP.y is reset to 500 in each pass because each pass writes a fresh drawing file,
                ' so both drawings stack their figures from the same top offset.
                XP.y = 500
            End If

            Dim srcP(4) As Double
            ' Ground reaction at each of the three footing positions for the current load case,
            ' written below as 002, 003 and 004.
            srcP(0) = LB.地盤反力(src(0), 荷重)
            srcP(1) = LB.地盤反力(src(1), 荷重)
            srcP(2) = LB.地盤反力(src(2), 荷重)

            str1 = "002 " & Format2(srcP(0), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "003 " & Format2(srcP(1), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "004 " & Format2(srcP(2), LB.fmt荷重)
            PrintLine(Kfp, str1)
            ' zeta defaults to LB.盤重 and switches to LB.単重(1) when height plus base thickness is
            ' zero or negative. For example, a height of -1.20 with a thickness of 1.00 sums to
            ' -0.20, which selects 単重(1).
            zeta = LB.盤重
            If LB.高さ(enm高さ.etsRWLto盤上) + LB.寸法(enm寸法.esz底版厚) <= 0.0# Then
                zeta = LB.単重(1)
            End If
            str1 = "005 " & Format2(zeta, "#0.00")
            PrintLine(Kfp, str1)
            str1 = "006 " & Format2(LB.寸法(enm寸法.eszフーチング厚), "#0.00")
            PrintLine(Kfp, str1)
            ' 007 is thickness plus haunch. For example, 0.80 + 0.30 prints as "1.10" with the
            ' "#0.00" format.
            str1 = "007 " & Format2(LB.寸法(enm寸法.eszフーチング厚) + LB.寸法(enm寸法.eszフーチングハンチ), "#0.00")
            PrintLine(Kfp, str1)
            Dim fcP(3) As Double
            '2014/02/26 揚圧力検討時追加時 追加 ここから
            fcP(1) = LB.フーチング自重(src(0))
            fcP(2) = LB.フーチング自重(src(1))
            str1 = "008 " & Format2(fcP(1), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "009 " & Format2(fcP(2), LB.fmt荷重)
            PrintLine(Kfp, str1)
            If LB.検討パターン = 2 And LB.揚圧力考慮 And J0 = 1 Then
                Dim FuP(3) As Double
                FuP(1) = LB.揚圧力(src(0))
                FuP(2) = LB.揚圧力(src(1))

                str1 = "031 " & Format2(FuP(1), LB.fmt荷重)
                PrintLine(Kfp, str1)
                str1 = "032 " & Format2(FuP(2), LB.fmt荷重)
                PrintLine(Kfp, str1)
            End If
            '2014/02/26 揚圧力検討時追加時 追加 ここまで

            Dim ptP(3) As Double
            ' Combined footing load at the first two positions for the current case, printed as
            ' 010 and 011.
            ptP(1) = LB.フーチング合成荷重(src(0), 荷重)
            ptP(2) = LB.フーチング合成荷重(src(1), 荷重)
            str1 = "010 " & Format2(ptP(1), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "011 " & Format2(ptP(2), LB.fmt荷重)
            PrintLine(Kfp, str1)

            ' First figure: a side view of the block. Its vertical range runs from A (block top
            ' minus installed height) down to 0, and its width is the full depth. BlockSide draws
            ' it in a 1000 by 1000 box and returns DX.
            XP.x = 200
            A = LB.形状標高(enm標高.ehkブロック天端高) - LB.据付高()
            B = 0
            VX.f(0, A, LB.寸法(enm寸法.esz全奥行), B)
            DX = BlockSide(DD, XP, 1000, 1000, VX, enm調整種類.eat右下, enmDrawFlag.ekd露線表示 Or enmDrawFlag.ekd破線表示 Or enmDrawFlag.ekd縮尺表示)

            ' Shifting XP.x by 1000 - DX and passing DX as the width to every load figure keeps
            ' those figures aligned under the block drawing.
            XP.x = XP.x + 1000 - DX
            ' A is reused as the largest ground load and becomes the vertical scale for all the
            ' load figures that follow in this pass.
            A = LB.荷重地盤max()
            ' Vertical layout without uplift: 500 + 1700 = 2200 for fcngLoad1, 3200 for fcngLoad2
            ' and 4200 for fcngLoad4. With uplift, fcngLoad3 sits at 4200, y drops back to 4000,
            ' and fcngLoad4 moves to 5000.
            XP.y = XP.y + 1700
            VX.f(0, 0, LB.寸法(enm寸法.esz全奥行), A)
            fcngLoad1(DD, XP, DX, 700, VX, 荷重)    '２ 奥行き方向 常時 地震時 引き波時


            XP.y = XP.y + 1000
            ' The bounds are given as A then 0, the reverse of the order used for fcngLoad1 and
            ' fcngLoad3, so this figure receives a flipped vertical range.
            VX.f(0, A, LB.寸法(enm寸法.esz全奥行), 0)
            fcngLoad2(DD, XP, DX, 700, VX, 荷重)    '１ 正面 常時 地震時 引き波時

            ' Given pattern 2, 荷重 differs from 常時 only in the second pass, so the uplift figure is
            ' drawn there only, matching the 031/032 lines.
            If LB.検討パターン = 2 And LB.揚圧力考慮 And 荷重 <> enm荷重.ekj常時 Then
                XP.y = XP.y + 1000
                VX.f(0, 0, LB.寸法(enm寸法.esz全奥行), A)
                fcngLoad3(DD, XP, DX, 700, VX, 荷重)    '２ 奥行き方向 常時 地震時 引き波時
                ' Pulling y back by 200 leaves an 800 gap instead of 1000 between the uplift
                ' figure and the figure after it.
                XP.y = XP.y - 200
            End If


            XP.y = XP.y + 1000
            ' C is the magnitude of the top load on base slab index 検討底版 + 1. The rectangle below
            ' is shifted down by C: for A = 150 and C = 30, the range is -30 to 120.
            C = Math.Abs(LB.底版上載荷重2007(LB.検討底版 + 1, LB.寸法(enm寸法.esz全奥行), 荷重))

            VX.f(0, 0 - C, LB.寸法(enm寸法.esz全奥行), A - C)
            fcngLoad4(DD, XP, DX, 700, VX, 荷重)    '４ 正面 常時 地震時 引き波時

            ' DD is overwritten by the next CreatePzkFile call, so each pass must close its own
            ' drawing here.
            FileClose(DD)
        Next

        PrintLine(Kfp, "$M1 曲げモーメント及びせん断力")
        PrintLine(Kfp, "$0  LB_420.pfm       LB_420.PZK")
        ' Any nonzero FcgSsw takes the second branch, which prints "ｐ6" and an extra "01" line
        ' instead of "ｐ5".
        If LB.FcgSsw = 0 Then '2018/08/17 追加
            PrintLine(Kfp, "00  ｐ5")
        Else
            PrintLine(Kfp, "00  ｐ6")
            PrintLine(Kfp, "01  '")
        End If
        ' Layout choice: pattern 1 gives A (FcgSsw 0) or D, pattern 2 gives C or F, and any other
        ' pattern gives B or E.
        If LB.検討パターン = 1 Then '地震時
            If LB.FcgSsw = 0 Then '2018/08/17 追加
                PrintLine(Kfp, "$0  LB_420A.PFM")
            Else
                PrintLine(Kfp, "$0  LB_420D.PFM")
            End If
        ElseIf LB.検討パターン = 2 Then '引き波時
            If LB.FcgSsw = 0 Then '2018/08/17 追加
                PrintLine(Kfp, "$0  LB_420C.PFM")
            Else
                PrintLine(Kfp, "$0  LB_420F.PFM")
            End If
        Else
            If LB.FcgSsw = 0 Then '2018/08/17 追加
                PrintLine(Kfp, "$0  LB_420B.PFM")
            Else
                PrintLine(Kfp, "$0  LB_420E.PFM")
            End If
        End If

        DD = CreatePzkFile("LB_420.PZK", "フーチング設計 曲げモーメント及びせん断図", 40, 15)
        XP.x = 400
        XP.y = 0
        VX.f(0, 1000, 1000, 0)
        ' figureF41 receives mode 0 here, while Print04G passes 1 for its own version of this
        ' figure.
        figureF41(DD, XP, 1200, 1200, VX, 0)
        FileClose(DD)

        ' Pattern 0 writes no 040 caption, and it also skips the 021/022 lines below.
        If LB.検討パターン = 1 Then   '地震時
            PrintLine(Kfp, "040 地   震   時")
        ElseIf LB.検討パターン = 2 Then  '引き波時
            PrintLine(Kfp, "040 引   波   時")
        End If

        ' These ordinary-case loads are recomputed with an explicit 常時, not taken from the loop,
        ' so they appear for every pattern.
        str1 = "011 " & Format2(LB.フーチング合成荷重(src(0), enm荷重.ekj常時), LB.fmt荷重)
        PrintLine(Kfp, str1)
        str1 = "012 " & Format2(LB.フーチング合成荷重(src(1), enm荷重.ekj常時), LB.fmt荷重)
        PrintLine(Kfp, str1)

        If LB.検討パターン = 1 Then   '地震時
            str1 = "021 " & Format2(LB.フーチング合成荷重(src(0), enm荷重.ekj地震時), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "022 " & Format2(LB.フーチング合成荷重(src(1), enm荷重.ekj地震時), LB.fmt荷重)
            PrintLine(Kfp, str1)
        ElseIf LB.検討パターン = 2 Then  '引き波時
            str1 = "021 " & Format2(LB.フーチング合成荷重(src(0), enm荷重.ekj引波時), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "022 " & Format2(LB.フーチング合成荷重(src(1), enm荷重.ekj引波時), LB.fmt荷重)
            PrintLine(Kfp, str1)
        End If
        str1 = "013 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekm長さ), LB.fmt寸法)
        PrintLine(Kfp, str1)
        str1 = "014 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmモーメント常時), LB.fmt荷重)
        PrintLine(Kfp, str1)
        str1 = "015 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmせん断力常時), LB.fmt荷重)
        PrintLine(Kfp, str1)
        ' 024 to 027 are written for every pattern, including 0, whatever the selected layout
        ' shows of them.
        str1 = "024 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmモーメント地震時0), LB.fmt荷重)
        PrintLine(Kfp, str1)
        str1 = "025 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmせん断力地震時0), LB.fmt荷重)
        PrintLine(Kfp, str1)

        str1 = "026 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmモーメント地震時), LB.fmt荷重)
        PrintLine(Kfp, str1)
        str1 = "027 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmせん断力地震時), LB.fmt荷重)
        PrintLine(Kfp, str1)

        ' These three lines are written only when FcgSsw is exactly 1.
        If LB.FcgSsw = 1 Then           '2018/08/17 追加
            str1 = "018 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmL2), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "019 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmP6), LB.fmt荷重)
            PrintLine(Kfp, str1)
            str1 = "029 " & Format2(LB.comp検討フーチング(enm検討フーチング.ekmp6e), LB.fmt荷重)
            PrintLine(Kfp, str1)
        End If
        ' The ordinary case wins only when its moment is strictly larger. On a tie, such as 12.5
        ' against 12.5, pattern 1 prints the seismic sentence and every other pattern prints the
        ' 引き波 sentence.
        If LB.comp検討フーチング(enm検討フーチング.ekmモーメント常時) > LB.comp検討フーチング(enm検討フーチング.ekmモーメント地震時) Then
            str1 = "030 ※ 以上により常時で検討する。"
            PrintLine(Kfp, str1)
        ElseIf LB.検討パターン = 1 Then
            str1 = "030 ※ 以上により地震時で検討する。"
            PrintLine(Kfp, str1)
        Else
            str1 = "030 ※ 以上により引き波時で検討する。"
            PrintLine(Kfp, str1)
        End If
        PrintLine(Kfp, "$M1 応力度計算")

        If SW_TAU0 = 1 Then   '2023.02.07
            PrintLine(Kfp, "$1  LB_430.PFM      LB_430.PZK")
        Else
            PrintLine(Kfp, "$1  LB_431.PFM      LB_430.PZK")
        End If
        DD = CreatePzkFile("LB_430.PZK", "フーチングの設計 応力度計算（凡例）", 40, 15)
        XP.x = 200
        XP.y = 100
        VX.f(0, 1000, 1000, 0)
        figureF42(DD, XP, 1000, 1000, VX)
        XP.x = 600
        XP.y = 3000
        ' A symbol is added to the legend drawing at (600, 3000), below the figure, before the
        ' drawing is closed.
        SymbolSqrt(DD, XP, 800, 120)
        FileClose(DD)
        If SW_TAU0 = 1 Then   '2023.02.07
            PrintLine(Kfp, "$1  LB_440B.PFM")
        Else
            PrintLine(Kfp, "$1  LB_441B.PFM")
        End If
        ' Allowable stresses are printed in index order 4, 1, 2, with 3 added only when SW_TAU0 =
        ' 1.
        PrintLine(Kfp, "001 " & Format2(LB.許容応力度(4), "   ##0.0"))
        PrintLine(Kfp, "002 " & Format2(LB.許容応力度(1), "   ##0.0"))
        PrintLine(Kfp, "003 " & Format2(LB.許容応力度(2), "  ##0.00"))
        If SW_TAU0 = 1 Then   '2023.02.07
            PrintLine(Kfp, "004 " & Format2(LB.許容応力度(3), "  ##0.00"))
        End If

        A = LB.comp検討フーチング(enm検討フーチング.ekmモーメント)
        ' The tag is built numerically: Format$(11, "000 ") gives "011 ", so the tags run 011 to
        ' 027 in step with the code.
        str1 = Format$(11, "000 ") & Format2(A, "#####.000")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekmせん断力)
        str1 = Format$(12, "000 ") & Format2(A, "#####.000")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekm単位巾)
        str1 = Format$(13, "000 ") & Format2(A, "   ######")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekm版厚補正後)
        str1 = Format$(14, "000 ") & Format2(A, "   ####.0")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekmかぶり)
        str1 = Format$(15, "000 ") & Format2(A, "   ####.0")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekm有効高)
        str1 = Format$(16, "000 ") & Format2(A, "   ####.0")
        PrintLine(Kfp, str1)
        ' The rebar kinds are sorted so that KJ holds the larger one. Kinds 3 and 5 give the names
        ' for 5 then 3. Kinds 4 and 0 give only the name for 4, because a second kind below 1 or
        ' equal to the first is not printed.
        KJ = LB.フーチング鉄筋種別(0)
        Kl = LB.フーチング鉄筋種別(1)
        If KJ < Kl Then
            KJ = LB.フーチング鉄筋種別(1)
            Kl = LB.フーチング鉄筋種別(0)
        End If
        If KJ = Kl Or Kl < 1 Then
            str1 = 鉄筋径(KJ, eti鉄筋Info.呼称)
        Else
            str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  " & 鉄筋径(Kl, eti鉄筋Info.呼称)
        End If
        str1 = Format$(17, "000 ") & str1
        PrintLine(Kfp, str1)
        str1 = Format$(18, "000 ") & Format2(LB.フーチング鉄筋ピッチ, "    ####0")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekm断面積)
        str1 = Format$(19, "000 ") & Format2(A, "   ###.00")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekm鉄筋比)
        str1 = Format$(20, "000 ") & Format2(A, " #0.00000")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekm中立軸比)
        str1 = Format$(21, "000 ") & Format2(A, " #0.00000")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekmj)
        str1 = Format$(22, "000 ") & Format2(A, " #0.00000")
        PrintLine(Kfp, str1)

        A = LB.comp検討フーチング(enm検討フーチング.ekmσs)
        str1 = Format$(23, "000 ") & Format2(A, "   ###0.0")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekmσc)
        str1 = Format$(24, "000 ") & Format2(A, "   ###0.0")
        PrintLine(Kfp, str1)
        A = LB.comp検討フーチング(enm検討フーチング.ekmτc)
        str1 = Format$(25, "000 ") & Format2(A, "   ##0.00")
        PrintLine(Kfp, str1)
        If SW_TAU0 = 1 Then   '2023.02.07
            A = LB.comp検討フーチング(enm検討フーチング.ekm周長)
            str1 = Format$(26, "000 ") & Format2(A, "   ###.00")
            PrintLine(Kfp, str1)
            A = LB.comp検討フーチング(enm検討フーチング.ekmτ0)
            str1 = Format$(27, "000 ") & Format2(A, "   ##0.00")
            PrintLine(Kfp, str1)
        End If

        ''算定時のh,d,p,kの表示
        If LB.FcgSsw = 1 And LB.形状種類 = 0 Then '2018/09/21
            A = LB.comp検討フーチング(enm検討フーチング.ekmhS)
            str1 = "28  (" & ValToStr(A, "####.0", 9) & ")"
            PrintLine(Kfp, str1)
            A = LB.comp検討フーチング(enm検討フーチング.ekmdS)
            str1 = "29  (" & ValToStr(A, "####.0", 9) & ")"
            PrintLine(Kfp, str1)
            A = LB.comp検討フーチング(enm検討フーチング.ekmpS)
            str1 = "30  (" & ValToStr(A, "#0.00000", 9) & ")"
            PrintLine(Kfp, str1)
            A = LB.comp検討フーチング(enm検討フーチング.ekmkS)
            str1 = "31  (" & ValToStr(A, "#0.00000", 9) & ")"
            PrintLine(Kfp, str1)
            A = LB.comp検討フーチング(enm検討フーチング.ekmjS)
            str1 = "32  (" & ValToStr(A, "#0.00000", 9) & ")"
            PrintLine(Kfp, str1)
            PrintLine(Kfp, "00  ()内はせん断力照査位置での数値")
        End If

        FileClose(Kfp)
    End Sub

    Sub Print04G()
        '##################
        '#### Ｌ型フーチングの設計
        '##################
        Dim KJ, Kl, KN, Kfp As Integer
        Dim ij As Integer
        Dim str1 As String
        Dim src1 As String
        Dim Pw, Tw, Mw As Double
        Dim KETA As Integer
        Dim i, j, J0 As Integer
        Dim A, B, C, D, Ht1, Ht2 As Double
        Dim KeepW2 As Double
        Dim zeta As Double
        Dim XP As New CPoint
        Dim DD As Integer
        Dim 増 As Double
        Dim VX As New CRect
        Dim DX As Double
        Dim 荷重 As enm荷重
        Dim S2(5), S3(5) As Double

        ' Print04G uses its own file number and writes PRINT04G.PDT, so the two procedures never
        ' share a handle.
        Kfp = FreeFile()
        FileOpen(Kfp, APPPATH & "\Print\PRINT04G.PDT", OpenMode.Output)
        PrintLine(Kfp, "フーチングの設計")
        PrintLine(Kfp, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))

        Dim KK As Integer
        Dim S1, S4 As Double
        Dim 先行鉄筋径 As Double
        Dim src(4) As Double
        For KK = 0 To 2
            src(KK) = LB.compフーチング位置(KK)
        Next
        PrintLine(Kfp, "$M0 フーチングの設計")
        PrintLine(Kfp, "$1  1行.pfm")
        PrintLine(Kfp, "$M1 設計荷重")
        ' Unlike Print04, this placeholder line names 1行.pfm rather than 0行.pfm.
        PrintLine(Kfp, "$0  1行.pfm")

        ' The pass count follows the same rule as Print04: one pass for pattern 0, two otherwise.
        For J0 = 0 To CInt(IIf(LB.検討パターン = 0, 0, 1))
            If J0 = 0 Then
                ' The uplift flag changes only the first-pass layout, to LG_402E. The drawing
                ' remains LG_402A in both cases.
                If LB.揚圧力考慮G Then
                    PrintLine(Kfp, "$0  LG_402E.PFM      LG_402A.PZK")
                Else
                    PrintLine(Kfp, "$0  LG_402A.PFM      LG_402A.PZK")
                End If
                DD = CreatePzkFile("LG_402A.PZK", "前壁の設計 設計荷重 常時", 40, 20)
                PrintLine(Kfp, "01  a) 常  時")
                荷重 = enm荷重.ekj常時
                XP.y = 200
            ElseIf J0 = 1 Then
                PrintLine(Kfp, "$1  LG_402B.PFM      LG_402B.PZK")
                DD = CreatePzkFile("LG_402B.PZK", "前壁の設計 設計荷重 地震時", 40, 20)
                PrintLine(Kfp, "01  " & IIf(LB.検討パターン = 2, "b) 引き波時", "b) 地震時"))
                荷重 = IIf(LB.検討パターン = 2, enm荷重.ekj引波時, enm荷重.ekj地震時)
                XP.y = 200
            End If

            zeta = LB.盤重
            If LB.高さ(enm高さ.etsRWLto盤上) + LB.寸法(enm寸法.esz底版厚) <= 0.0# Then
                zeta = LB.単重(1)
            End If
            str1 = "10  " & ValToStr(zeta, "#0.00", 5)
            PrintLine(Kfp, str1)
            str1 = "11  " & ValToStr(LB.寸法(enm寸法.eszフーチング厚), "#0.00", 5)
            PrintLine(Kfp, str1)
            If LB.形状種類 = 0 Then
                str1 = "12  " & ValToStr(LB.寸法(enm寸法.eszフーチング厚) + LB.寸法(enm寸法.eszフーチングハンチ), "#0.00", 5)
                PrintLine(Kfp, str1)
            ElseIf LB.形状種類 = 1 Then
                str1 = "12  " & ValToStr(LB.寸法(enm寸法.eszフーチング厚), "#0.00", 5)
                PrintLine(Kfp, str1)
            End If

            str1 = "13  " & ValToStr(Kjc.D1(0), "###0.000", 8)
            PrintLine(Kfp, str1)
            str1 = "14  " & ValToStr(Kjc.D1(1), "###0.000", 8)
            PrintLine(Kfp, str1)
            ' The second index of LB.GfJ, GfH and Kjc.RA/Pe is the pass J0, so the first pass
            ' reads the ordinary-case column and the second reads the other case.
            str1 = "20  " & ValToStr(LB.GfJ(0, J0), "0.00", 4)
            PrintLine(Kfp, str1)
            str1 = "21  " & ValToStr(LB.GfH(0, J0), "0.00", 4)
            PrintLine(Kfp, str1)
            str1 = "22  " & ValToStr(Kjc.RA(0, J0), "###0.000", 8)
            PrintLine(Kfp, str1)
            str1 = "23  " & ValToStr(Kjc.Pe(0, J0), "###0.000", 8)
            PrintLine(Kfp, str1)
            str1 = "24  " & ValToStr(Kjc.RA(1, J0), "###0.000", 8)
            PrintLine(Kfp, str1)
            str1 = "25  " & ValToStr(Kjc.Pe(1, J0), "###0.000", 8)
            PrintLine(Kfp, str1)
            If J0 = 0 Then
                str1 = "26  " & ValToStr(LB.GfJ(1, J0), "0.00", 4)
                PrintLine(Kfp, str1)
                str1 = "27  " & ValToStr(LB.GfH(1, J0), "0.00", 4)
                PrintLine(Kfp, str1)
                str1 = "28  " & ValToStr(Kjc.Ps(0, J0), "###0.000", 8)
                PrintLine(Kfp, str1)
                str1 = "29  " & ValToStr(Kjc.Ps(1, J0), "###0.000", 8)
                PrintLine(Kfp, str1)
            End If
            ' Tags 40, 41 and 42 take reaction indices 1, 0 and 2 in that order. The second pass
            ' reads with enm荷重.ekj地震時 whatever 荷重 holds.
            If J0 = 0 Then
                str1 = "40  " & ValToStr(LB.荷重地盤反力(1, enm荷重.ekj常時), "##0.000", 7)
                PrintLine(Kfp, str1)
                str1 = "41  " & ValToStr(LB.荷重地盤反力(0, enm荷重.ekj常時), "##0.000", 7)
                PrintLine(Kfp, str1)
                str1 = "42  " & ValToStr(LB.荷重地盤反力(2, enm荷重.ekj常時), "0.000", 5)
                PrintLine(Kfp, str1)
            Else
                str1 = "40  " & ValToStr(LB.荷重地盤反力(1, enm荷重.ekj地震時), "##0.000", 7)
                PrintLine(Kfp, str1)
                str1 = "41  " & ValToStr(LB.荷重地盤反力(0, enm荷重.ekj地震時), "##0.000", 7)
                PrintLine(Kfp, str1)
                str1 = "42  " & ValToStr(LB.荷重地盤反力(2, enm荷重.ekj地震時), "0.000", 5)
                PrintLine(Kfp, str1)
            End If
            str1 = "43  " & ValToStr(LB.compフーチング位置(1), "0.00", 4)
            PrintLine(Kfp, str1)
            str1 = "44  " & ValToStr(Kjc.RA(1, J0), "##0.000", 7)
            PrintLine(Kfp, str1)
            '2014/02/26 揚圧力検討追加時 追加 ここから
            If J0 = 0 And LB.揚圧力考慮G Then
                str1 = "75  " & ValToStr(LB.GfPu(0, J0), "0.00", 4)
                PrintLine(Kfp, str1)
                str1 = "76  " & ValToStr(LB.GfPu(1, J0), "0.00", 4)
                PrintLine(Kfp, str1)
                str1 = "70  " & ValToStr(Kjc.Pu(0, J0), "###0.000", 8)
                PrintLine(Kfp, str1)
                str1 = "71  " & ValToStr(Kjc.Pu(1, J0), "###0.000", 8)
                PrintLine(Kfp, str1)

            End If
            '2014/02/26 揚圧力検討時追加時 追加 ここまで

            If LB.FcgSsw = 1 Then              '2018/08/17 追加 先端鉛直力
                str1 = "50  "
                str1 = str1 & "Pd3 = (" & ValToStr(Kjc.Pe(0, J0), "###0.000", 8) & "-" & ValToStr(Kjc.Pe(1, J0), "###0.000", 8) & ")/" & ValToStr(Kjc.ll, "0.000", 5) & "x" & ValToStr(Kjc.hh2, "0.00", 4) & "+" & ValToStr(Kjc.Pe(1, J0), "###0.000", 8)
                PrintLine(Kfp, str1)
                str1 = "51  " & "= " & ValToStr(Kjc.Pe(2, J0), "###0.000", 8)
                PrintLine(Kfp, str1)
                ' The matching Ps3 derivation is printed only for the ordinary pass, since Ps
                ' values exist only there.
                If J0 = 0 Then '2018/11/29 追加 ここから
                    str1 = "52  " & "Ps3" & " = (" & ValToStr(Kjc.Ps(0, J0), "###0.000", 8) & "-" & ValToStr(Kjc.Ps(1, J0), "###0.000", 8) & ")/" & ValToStr(Kjc.ll, "0.000", 5) & "x" & ValToStr(Kjc.hh2, "0.00", 4) & "+" & ValToStr(Kjc.Ps(1, J0), "###0.000", 8)
                    PrintLine(Kfp, str1)
                    str1 = "53  " & "= " & ValToStr(Kjc.Ps(2, J0), "###0.000", 8)
                    PrintLine(Kfp, str1)
                End If                             '2018/11/29 追加 ここまで

            End If
            XP.x = 200
            A = LB.形状標高(enm標高.ehkブロック天端高) - LB.据付高()
            B = 0
            VX.f(0, A, LB.寸法(enm寸法.esz全奥行), B)
            DX = BlockSide(DD, XP, 1000, 1000, VX, enm調整種類.eat右下, enmDrawFlag.ekd露線表示 Or enmDrawFlag.ekd破線表示 Or enmDrawFlag.ekd縮尺表示)

            XP.x = XP.x + 1000 - DX
            A = LB.荷重地盤max()
            ' Vertical layout without uplift: 200 + 1600 = 1800 for fcngLoad2G, then 2700, 3600
            ' and, in the first pass, 4500. With uplift, fcngLoad3_G takes 3600 and the later
            ' figures move down by 900.
            XP.y = XP.y + 1600
            ' The reversed range A then 0 is drawn first here, unlike Print04, which draws the 0
            ' to A figure first.
            VX.f(0, A, LB.寸法(enm寸法.esz全奥行), 0)
            fcngLoad2G(DD, XP, DX, 700, VX, 荷重)
            XP.y = XP.y + 900
            VX.f(0, 0, LB.寸法(enm寸法.esz全奥行), A)
            fcngLoad1G(DD, XP, DX, 700, VX, 荷重)
            '2014/02/26 揚圧力検討時追加時 追加 ここから
            If J0 = 0 And LB.揚圧力考慮G Then
                XP.y = XP.y + 900
                VX.f(0, 0, LB.寸法(enm寸法.esz全奥行), A)
                fcngLoad3_G(DD, XP, DX, 700, VX, 荷重)
            End If
            '2014/02/26 揚圧力検討時追加時 追加 ここまで
            XP.y = XP.y + 900
            VX.f(0, 0, LB.寸法(enm寸法.esz全奥行), A)
            ' The last two arguments pass the pass number and a selector. The second call, with
            ' selector 1, is made only in the ordinary pass.
            fcngLoad4G(DD, XP, DX, 700, VX, 荷重, J0, 0)
            If J0 = 0 Then
                XP.y = XP.y + 900
                VX.f(0, 0, LB.寸法(enm寸法.esz全奥行), A)
                fcngLoad4G(DD, XP, DX, 700, VX, 荷重, J0, 1)
            End If
            FileClose(DD)
        Next

        PrintLine(Kfp, "$M1 設計断面力")

        PrintLine(Kfp, "$1  LG_420.PFM      LG_420.PZK")
        ' A nonzero FcgSsw adds the note on the shear check position and labels the length L'
        ' instead of L.
        If LB.FcgSsw = 0 Then              '2018/08/17 追加
            PrintLine(Kfp, "01  p2)")
            PrintLine(Kfp, "03  Ｌ")
        Else
            PrintLine(Kfp, "01  p3)")
            PrintLine(Kfp, "02  せん断力の照査位置は、外壁面よりｈ／２の位置で行う")
            PrintLine(Kfp, "03  Ｌ'")
        End If
        DD = CreatePzkFile("LG_420.PZK", "フーチング設計 曲げモーメント及びせん断図", 40, 15)
        XP.x = 400
        XP.y = 300
        VX.f(0, 1000, 1000, 0)
        ' Mode 1 of figureF41 is used for this footing type.
        figureF41(DD, XP, 1000, 1000, VX, 1)
        FileClose(DD)

        PrintLine(Kfp, "$0  LG_421A.PFM")
        PrintLine(Kfp, "00  終局")
        If LB.FcgSsw = 0 Then              '2018/08/17 追加
            PrintLine(Kfp, "$0  LG_421B.PFM")
        Else
            PrintLine(Kfp, "$0  LG_421E.PFM")
        End If
        ' The loop runs J0 = 0 and 1 whatever 検討パターン is, labelling the second column 地震時. The Pe,
        ' Me_, SA and LL2 values are read per pass.
        For J0 = 0 To 1
            If LB.FcgSsw = 0 Then              '2018/08/17 追加
                PrintLine(Kfp, "$0  LG_421C.PFM")
            Else
                PrintLine(Kfp, "$0  LG_421F.PFM")
            End If

            str1 = "00  " & IIf(J0 = 0, "常  時", "地震時")
            PrintLine(Kfp, str1)
            str1 = "01  " & ValToStr(Kjc.Pe(0, J0), "###0.000", 8)
            PrintLine(Kfp, str1)
            str1 = "02  " & ValToStr(Kjc.Pe(1, J0), "###0.000", 8)
            PrintLine(Kfp, str1)
            If LB.FcgSsw = 0 Then              '2018/08/17 追加
                str1 = "03  " & ValToStr(LB.寸法(enm寸法.eszフーチング長), "###0.000", 8)
                PrintLine(Kfp, str1)
            Else
                ' The footing length width depends on FcgSsw: "###0.000" at width 8 for 0,
                ' "#0.000" at width 6 otherwise.
                str1 = "03  " & ValToStr(LB.寸法(enm寸法.eszフーチング長), "#0.000", 6) '2018/11/29 修正
                PrintLine(Kfp, str1)
            End If
            str1 = "04  " & ValToStr(Kjc.Me_(J0), "#####0.000", 10)
            PrintLine(Kfp, str1)
            str1 = "05  " & ValToStr(Kjc.SA(J0), "#####0.000", 10)
            PrintLine(Kfp, str1)
            str1 = "06  " & ValToStr(Kjc.Pe(2, J0), "###0.000", 8)
            PrintLine(Kfp, str1)
            str1 = "07  " & ValToStr(Kjc.LL2, "#0.000", 6)
            PrintLine(Kfp, str1)
        Next
        ' The serviceability block has one column only. It is read from index 0 and headed by a
        ' blank "00" label.
        PrintLine(Kfp, "$0  LG_421A.PFM")
        PrintLine(Kfp, "00  使用")
        If LB.FcgSsw = 0 Then              '2018/08/17 追加
            PrintLine(Kfp, "$0  LG_421B.PFM")
            PrintLine(Kfp, "$0  LG_421C.PFM")
        Else
            PrintLine(Kfp, "$0  LG_421E.PFM")
            PrintLine(Kfp, "$0  LG_421F.PFM")
        End If
        str1 = "00        "
        PrintLine(Kfp, str1)
        str1 = "01  " & ValToStr(Kjc.Ps(0, 0), "###0.000", 8)
        PrintLine(Kfp, str1)
        str1 = "02  " & ValToStr(Kjc.Ps(1, 0), "###0.000", 8)
        PrintLine(Kfp, str1)
        If LB.FcgSsw = 0 Then              '2018/08/17 追加
            str1 = "03  " & ValToStr(LB.寸法(enm寸法.eszフーチング長), "###0.000", 8)
            PrintLine(Kfp, str1)
        Else
            str1 = "03  " & ValToStr(LB.寸法(enm寸法.eszフーチング長), "#0.000", 6) '2018/11/29 修正
            PrintLine(Kfp, str1)
        End If
        str1 = "04  " & ValToStr(Kjc.Ms(0), "#####0.000", 10) '2018/11/29 修正
        PrintLine(Kfp, str1)
        str1 = "05  " & ValToStr(Kjc.SB(0), "#####0.000", 10)
        PrintLine(Kfp, str1)
        If LB.FcgSsw <> 0 Then
            str1 = "06  " & ValToStr(Kjc.Ps(2, 0), "###0.000", 8)
            PrintLine(Kfp, str1)
            str1 = "07  " & ValToStr(Kjc.LL2, "#0.000", 6)
            PrintLine(Kfp, str1)
        End If
        PrintLine(Kfp, "$M1 部材の検討")
        PrintLine(Kfp, "$1  0行.pfm")
        PrintLine(Kfp, "$0  LG_230A.PFM     LG_230A.PZK")
        PrintLine(Kfp, "00  " & Format2(LB.Fyk1, "##0.0"))
        ' Tags 0x and 1x pair columns 0 and 1 of GmS, GmC, fyd and fcd. For example, 02 is
        ' Zr.fyd(0) and 12 is Zr.fyd(1).
        PrintLine(Kfp, "01  " & Format2(LB.GmS(0, 0), "0.00"))
        PrintLine(Kfp, "11  " & Format2(LB.GmS(0, 1), "0.00"))
        PrintLine(Kfp, "02  " & Format2(Zr.fyd(0), "##0.0"))
        PrintLine(Kfp, "12  " & Format2(Zr.fyd(1), "##0.0"))
        PrintLine(Kfp, "03  " & Format2(LB.Fck, "#0.0"))
        PrintLine(Kfp, "04  " & Format2(LB.GmC(0, 0), "0.00"))
        PrintLine(Kfp, "14  " & Format2(LB.GmC(0, 1), "0.00"))
        PrintLine(Kfp, "05  " & Format2(Zr.fcd(0), "#0.0"))
        PrintLine(Kfp, "15  " & Format2(Zr.fcd(1), "#0.0"))
        ' Shear reinforcement counts as present when Aw exceeds 0.0001. Together with DeepBeamSw,
        ' this selects one of four layouts.
        If LB.DeepBeamSw = 0 Then
            If LB.Fu補強筋.Aw > 0.0001 Then
                PrintLine(Kfp, "$0  LG_230BH.PFM")
            Else
                PrintLine(Kfp, "$0  LG_230B.PFM")
            End If
        Else
            If LB.Fu補強筋.Aw > 0.0001 Then
                PrintLine(Kfp, "$0  LG_230BDH.PFM")
            Else
                PrintLine(Kfp, "$0  LG_230BD.PFM")
            End If
        End If
        ' Only when both 示方Sw and K2007Sw are 0 is LG_230C used; any other combination uses
        ' CW_DKG17.
        If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
            PrintLine(Kfp, "$1  LG_230C.PFM     LG_230C.PZK")
        Else
            PrintLine(Kfp, "$1  CW_DKG17.PFM    CW_DKG17.PZK")
        End If
        PrintLine(Kfp, "$0  LG_230Wlim表.pfm")
        PrintLine(Kfp, "00  " & Format2(LB.Wlim(0), "#0.0000"))
        PrintLine(Kfp, "01  " & Format2(LB.Wlim(1), "#0.0000"))
        If LB.DeepBeamSw = 0 Then
            PrintLine(Kfp, "$0  LG_230D.PFM")
        Else
            PrintLine(Kfp, "$0  LG_230DD.PFM")
        End If

        ' When this extra block is inserted, later item numbering shifts: src1 becomes "ⅳ)"
        ' instead of "ⅲ)". src1 is printed only in the K2007Sw = 1 block below.
        If LB.示方Sw = 1 And LB.C0(4) > 0.0001 Then '2019/04/05　修正
            PrintLine(Kfp, "$0  RCF_HGK32.PFM   RCF_HGK32.PZK")
            PrintLine(Kfp, "00  ⅲ)")
            PrintLine(Kfp, "$0  RCF_HGK52.PFM")
            PrintLine(Kfp, "$0  RCF_HGK53.PFM   RCF_HGK53.PZK")
            src1 = "ⅳ)"         '2019/03/12　追加
        Else                    '2019/03/12　追加
            src1 = "ⅲ)"         '2019/03/12　追加
        End If                  '2019/03/12　追加

        If LB.K2007Sw = 1 Then
            PrintLine(Kfp, "$0  LG_SCEX.PFM")
            PrintLine(Kfp, "00  " & src1)                             '2019/03/12　修正
        End If

        PrintLine(Kfp, "$1  LG_431A.PFM")
        'n ﾌﾟﾘﾝﾄ チェック
        For J0 = 0 To 1
            S1 = Kjc.Me_(J0)
            str1 = Format(J0 * 20 + 0, "00  ")
            str1 = str1 & Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.B(J0)
            str1 = Format(J0 * 20 + 1, "00  ")
            str1 = str1 & Format2(S1, "   ###0.0  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.h(J0)
            str1 = Format(J0 * 20 + 2, "00  ")
            str1 = str1 & Format2(S1, "   ###0.0  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.dA(J0)
            str1 = Format(J0 * 20 + 3, "00  ")
            str1 = str1 & Format2(S1, "   ###0.0  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.dB(J0)
            str1 = Format(J0 * 20 + 4, "00  ")
            str1 = str1 & Format2(S1, "   ###0.0  ")
            PrintLine(Kfp, str1)
            ' KJ and Kl are re-sorted from Kjc.Tk1/Tk2 in each pass. The values left after the
            ' loop are reused unchanged in the shear and crack blocks below.
            KJ = Kjc.Tk1
            Kl = Kjc.Tk2
            If KJ < Kl Then
                KJ = Kjc.Tk2
                Kl = Kjc.Tk1
            End If
            If KJ = Kl Or Kl < 1 Then
                str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  "
            Else
                str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  " & 鉄筋径(Kl, eti鉄筋Info.呼称) & "  "
            End If
            str1 = Format(J0 * 20 + 5, "00  ") & str1
            PrintLine(Kfp, str1)
            str1 = Format(J0 * 20 + 6, "00  ") & Format2(Kjc.Tpt, "    ####0  ")

            PrintLine(Kfp, str1)
            S1 = Kjc.Tas(J0)
            str1 = Format(J0 * 20 + 7, "00  ")
            str1 = str1 & Format2(S1, "   ###.00  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.pw(J0)
            str1 = Format(J0 * 20 + 8, "00  ")
            str1 = str1 & Format2(S1, "#0.000000  ")
            PrintLine(Kfp, str1)
            S1 = LB.GbA(0, J0)
            str1 = Format(J0 * 20 + 9, "00  ")
            str1 = str1 & Format2(S1, "    #0.00  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Mud(J0)
            str1 = Format(J0 * 20 + 10, "00  ")
            str1 = str1 & Format2(S1, " ###0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.GiA(0, J0)
            str1 = Format(J0 * 20 + 11, "00  ")
            str1 = str1 & Format2(S1, "    #0.00  ")
            PrintLine(Kfp, str1)
            ' The judgment text from Kjc.Jd is appended as it stands, with no Format2 padding.
            str1 = Format(J0 * 20 + 12, "00  ") & Kjc.Jd(J0)
            PrintLine(Kfp, str1)
            S1 = Kjc.MdMud(J0)
            str1 = Format(J0 * 20 + 13, "00  ")
            str1 = str1 & Format2(S1, " ###0.000  ")
            PrintLine(Kfp, str1)
        Next

        ' With shear reinforcement, DeepBeamSw alone picks E or F. Without it, FcgSsw picks B (0)
        ' or C (otherwise).
        If LB.FcgSsw = 0 Then             '2018/08/17 追加
            If LB.Fu補強筋.Aw > 0.0001 Then
                If LB.DeepBeamSw = 0 Then
                    PrintLine(Kfp, "$0  LG_431E.PFM")
                Else
                    PrintLine(Kfp, "$0  LG_431F.PFM")
                End If
            Else
                PrintLine(Kfp, "$0  LG_431B.PFM")
            End If
        Else
            If LB.Fu補強筋.Aw > 0.0001 Then
                If LB.DeepBeamSw = 0 Then
                    PrintLine(Kfp, "$0  LG_431E.PFM")
                Else
                    PrintLine(Kfp, "$0  LG_431F.PFM")
                End If
            Else
                PrintLine(Kfp, "$0  LG_431C.PFM")
            End If
        End If
        ' Row labels 40 to 42 switch between the axial-force coefficient terms and the deep-beam
        ' shear-span terms to match the values printed below.
        If LB.DeepBeamSw = 0 Then
            PrintLine(Kfp, "40  軸方向力に関する係数     βn")		'20151216
            PrintLine(Kfp, "41  fvcd")
            PrintLine(Kfp, "42  Vcd")
        Else
            PrintLine(Kfp, "40  せん断ｽﾊﾟﾝ比に関する係数 βa")		'DEEPBEAM
            PrintLine(Kfp, "41  fdd ")												'DEEPBEAM
            PrintLine(Kfp, "42  Vdd")												'DEEPBEAM
        End If
        ' Shear block per pass: tags J0*20 + 0 to 8, then 16. The optional rows 9 to 15 are filled
        ' either for FcgSsw = 1, from the S arrays, or for FcgSsw 0 with reinforcement, from h, dB
        ' and pw.
        For J0 = 0 To 1
            S1 = Kjc.SA(J0)
            str1 = Format(J0 * 20 + 0, "00  ")
            str1 = str1 & Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.BTd(J0, 0)  'DEEPBEAM
            str1 = Format(J0 * 20 + 1, "00  ")
            str1 = str1 & Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.BTp(J0, 0)  'DEEPBEAM
            str1 = Format(J0 * 20 + 2, "00  ")
            str1 = str1 & Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            If LB.DeepBeamSw = 0 Then
                S1 = Kjc.BTn(J0, 0)  'DEEPBEAM
                str1 = Format(J0 * 20 + 3, "00  ")
                str1 = str1 & Format2(S1, "####0.000  ")
                PrintLine(Kfp, str1)
            Else
                S1 = Kjc.BTa(J0, 0)  'DEEPBEAM
                str1 = Format(J0 * 20 + 3, "00  ")
                str1 = str1 & Format2(S1, "####0.000  ")
                PrintLine(Kfp, str1)
            End If

            ' Tag 4 prints Fvcd for ordinary members and Fdd for deep beams, following the same
            ' switch as row 3.
            If LB.DeepBeamSw = 0 Then
                S1 = Kjc.Fvcd(J0, 0)
            Else
                S1 = Kjc.Fdd(J0, 0)
            End If
            str1 = Format(J0 * 20 + 4, "00  ")
            str1 = str1 & Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.GbC(0, J0)
            str1 = Format(J0 * 20 + 5, "00  ")
            str1 = str1 & Format2(S1, "    #0.00  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Vcd(J0, 0)
            str1 = Format(J0 * 20 + 6, "00  ")
            str1 = str1 & Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.GiA(0, J0)
            str1 = Format(J0 * 20 + 7, "00  ")
            str1 = str1 & Format2(S1, "    #0.00  ")
            PrintLine(Kfp, str1)
            str1 = Format(J0 * 20 + 8, "00  ") & Kjc.JAS(J0, 0)
            PrintLine(Kfp, str1)
            S1 = Kjc.VdVcd(J0, 0)
            ' Tag 16 sits past the optional 9 to 15 range. For J0 = 1 it becomes 36.
            str1 = Format(J0 * 20 + 16, "00  ")
            str1 = str1 & Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            If LB.FcgSsw = 1 Then							'2018/08/17 追加
                S1 = Kjc.hhS(J0, 0)
                str1 = Format(J0 * 20 + 9, "00  ")
                str1 = str1 & Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.dA(J0)
                str1 = Format(J0 * 20 + 10, "00  ")
                str1 = str1 & Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.dBS(J0, 0)
                str1 = Format(J0 * 20 + 11, "00  ")
                str1 = str1 & Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                If KJ = Kl Or Kl < 1 Then
                    str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  "
                Else
                    str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  " & 鉄筋径(Kl, eti鉄筋Info.呼称) & "  "
                End If
                str1 = Format(J0 * 20 + 12, "00  ") & str1
                PrintLine(Kfp, str1)
                str1 = Format(J0 * 20 + 13, "00  ") & Format2(Kjc.Tpt, "    ####0  ")

                PrintLine(Kfp, str1)
                S1 = Kjc.Tas(J0)
                str1 = Format(J0 * 20 + 14, "00  ")
                str1 = str1 & Format2(S1, "   ###.00  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.pwS(J0, 0)
                str1 = Format(J0 * 20 + 15, "00  ")
                str1 = str1 & Format2(S1, "#0.000000  ")
                PrintLine(Kfp, str1)
            ElseIf LB.FcgSsw = 0 And LB.Fu補強筋.Aw > 0.0001 Then
                S1 = Kjc.h(J0)
                str1 = Format(J0 * 20 + 9, "00  ")
                str1 = str1 & Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.dA(J0)
                str1 = Format(J0 * 20 + 10, "00  ")
                str1 = str1 & Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.dB(J0)   '2018/08/17 追加
                str1 = Format(J0 * 20 + 11, "00  ")
                str1 = str1 & Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                If KJ = Kl Or Kl < 1 Then
                    str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  "
                Else
                    str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  " & 鉄筋径(Kl, eti鉄筋Info.呼称) & "  "
                End If
                str1 = Format(J0 * 20 + 12, "00  ") & str1
                PrintLine(Kfp, str1)
                str1 = Format(J0 * 20 + 13, "00  ") & Format2(Kjc.Tpt, "    ####0  ")

                PrintLine(Kfp, str1)
                S1 = Kjc.Tas(J0)
                str1 = Format(J0 * 20 + 14, "00  ")
                str1 = str1 & Format2(S1, "   ###.00  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.pw(J0)
                str1 = Format(J0 * 20 + 15, "00  ")
                str1 = str1 & Format2(S1, "#0.000000  ")
                PrintLine(Kfp, str1)
            End If
            ' Reinforcement rows use tags J0*20 + 50 to 57, so pass 1 writes 70 to 77. They are
            ' emitted out of numeric order, each carrying its own tag.
            If LB.Fu補強筋.Aw > 0.0001 Then
                str1 = 鉄筋径(LB.Fu補強筋.Kin, eti鉄筋Info.呼称) & "  "
                str1 = Format(J0 * 20 + 50, "00  ") & str1
                PrintLine(Kfp, str1)
                S1 = LB.Fu補強筋.S
                str1 = Format(J0 * 20 + 52, "00  ")
                str1 = str1 & Format2(S1, "   ####0  ")
                PrintLine(Kfp, str1)
                S1 = LB.Fu補強筋.αs
                str1 = Format(J0 * 20 + 56, "00  ")
                str1 = str1 & Format2(S1, "   ####0  ")
                PrintLine(Kfp, str1)
                S1 = LB.Fu補強筋.Hon
                str1 = Format(J0 * 20 + 51, "00  ")
                str1 = str1 & Format2(S1, "   ####0  ")
                PrintLine(Kfp, str1)
                ' Aw is divided by 100 before printing. For example, 253.4 becomes 2.534 before
                ' Format2.
                S1 = LB.Fu補強筋.Aw / 100
                str1 = Format(J0 * 20 + 53, "00  ")
                str1 = str1 & Format2(S1, "   ###.00  ")
                PrintLine(Kfp, str1)
                S1 = LB.GbD(0, J0)
                str1 = Format(J0 * 20 + 57, "00  ")
                str1 = str1 & Format2(S1, "    #0.00  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.Vsd(J0, 0)
                str1 = Format(J0 * 20 + 54, "00  ")
                str1 = str1 & Format2(S1, "   ####0.000  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.Vyd(J0, 0)
                str1 = Format(J0 * 20 + 55, "00  ")
                str1 = str1 & Format2(S1, "   ####0.000  ")
                PrintLine(Kfp, str1)
            End If

            ' Tag 58 (pass 1: 78) appears only for a deep beam that also has shear reinforcement.
            If LB.Fu補強筋.Aw > 0.0001 And LB.DeepBeamSw = 1 Then               'Deep_add
                S1 = Kjc.BTw(J0, 0)
                str1 = Format(J0 * 20 + 58, "00  ")
                str1 = str1 & Format2(S1, "####0.000  ")
                PrintLine(Kfp, str1)
            End If

        Next

        '◆2019/03/12　変更
        If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
            ' The serviceability layout variant follows the same 示方Sw/K2007Sw test as the layout
            ' chosen earlier.
            PrintLine(Kfp, "$1  LG_432A.PFM")
        Else
            PrintLine(Kfp, "$1  LG_432A2.PFM")
        End If

        S1 = Kjc.Ms(0)
        str1 = Format(0, "00  ")
        str1 = str1 + Format2(S1, "####0.000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.K1(0)
        str1 = Format(1, "00  ")
        str1 = str1 + Format2(S1, "    #0.00  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.cc(0)
        str1 = Format(2, "00  ")
        str1 = str1 + Format2(S1, "     #0.0  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Cf(0)
        str1 = Format(3, "00  ")
        str1 = str1 + Format2(S1, "   ###0.0  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Fi(0)
        str1 = Format(4, "00  ")
        str1 = str1 + Format2(S1, "   ###0.0  ")
        PrintLine(Kfp, str1)
        S1 = Zr.Nn
        str1 = Format(5, "00  ")
        str1 = str1 + Format2(S1, "####0.000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Kk(0)
        str1 = Format(6, "00  ")
        str1 = str1 + Format2(S1, "#0.000000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Jj(0)
        str1 = Format(7, "00  ")
        str1 = str1 + Format2(S1, "#0.000000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Se(0)
        str1 = Format(8, "00  ")
        str1 = str1 + Format2(S1, "####0.000  ")
        PrintLine(Kfp, str1)
        S1 = LB.Es
        str1 = Format(9, "00  ")
        str1 = str1 + Format2(S1, "  ###0.00  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Ef(0)
        str1 = Format(10, "00  ")
        str1 = str1 + Format2(S1, "##0.00000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Ww(0)
        str1 = Format(11, "00  ")
        str1 = str1 + Format2(S1, "#0.000000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.Ks(0)
        str1 = Format(12, "00  ")
        str1 = str1 + Format2(S1, "  #0.0000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.wm(0)
        str1 = Format(13, "00  ")
        str1 = str1 + Format2(S1, "#0.000000  ")
        PrintLine(Kfp, str1)
        str1 = Format(14, "00  ") + Kjc.Js(0)
        PrintLine(Kfp, str1)
        S1 = Kjc.K2(0)
        str1 = Format(15, "00  ")
        str1 = str1 + Format2(S1, "   #0.000  ")
        PrintLine(Kfp, str1)
        S1 = Kjc.K3(0)
        str1 = Format(16, "00  ")
        str1 = str1 + Format2(S1, "   #0.000  ")
        PrintLine(Kfp, str1)
        ' Tag 17 is the ratio Ww/wm. For example, 0.12 / 0.20 = 0.60. A zero wm gives an infinite
        ' or NaN Double rather than an exception.
        S1 = Kjc.Ww(0) / Kjc.wm(0)
        str1 = Format(17, "00  ")
        str1 = str1 + Format2(S1, "   #0.00  ")
        PrintLine(Kfp, str1)

        ' The shear-crack check is printed only for ordinary members. Deep beams get a two-line
        ' note in its place.
        If LB.DeepBeamSw = 0 Then                            'Ccg_add
            If LB.FcgSsw = 0 Then                            '2018/08/17 追加
                PrintLine(Kfp, "$0  LG_432B.PFM")
            Else                            '2018/08/17 追加
                PrintLine(Kfp, "$0  LG_432C.PFM")
            End If

            S1 = Kjc.SB(0)
            str1 = Format(0, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.BTd(0, 1)
            str1 = Format(1, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.BTp(0, 1)
            str1 = Format(2, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.BTn(0, 1)
            str1 = Format(3, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Fvcd(0, 1)
            str1 = Format(4, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.GbC(1, 0)
            str1 = Format(5, "00  ")
            str1 = str1 + Format2(S1, "    #0.00  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Vcd(0, 1)
            str1 = Format(6, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            ' Tag 7 is 70 % of Vcd(0, 1). For example, 123.4567 gives 86.41969, which funMarume
            ' rounds to a 0.001 step in mode 0 when Marume_Sw = 1.
            S1 = Kjc.Vcd(0, 1) * 0.7
            If Marume_Sw = 1 Then
                S1 = funMarume(S1, 0.001, 0)
            End If
            str1 = Format(7, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            ' The judgment text takes tag 9, leaving tag 8 unused in this block.
            str1 = Format(9, "00  ") + Kjc.JAS(0, 1)
            PrintLine(Kfp, str1)
            If LB.FcgSsw = 1 Then              '2018/08/17 追加
                S1 = Kjc.hhS(0, 1)
                str1 = Format(10, "00  ")
                str1 = str1 + Format2(S1, "####0.000  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.dA(0)
                str1 = Format(11, "00  ")
                str1 = str1 + Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.dBS(0, 1)
                str1 = Format(12, "00  ")
                str1 = str1 + Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                If KJ = Kl Or Kl < 1 Then
                    str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  "
                Else
                    str1 = 鉄筋径(KJ, eti鉄筋Info.呼称) & "  " & 鉄筋径(Kl, eti鉄筋Info.呼称) & "  "
                End If
                str1 = Format(13, "00  ") & str1
                PrintLine(Kfp, str1)
                str1 = Format(14, "00  ") & Format2(Kjc.Tpt, "    ####0  ")

                PrintLine(Kfp, str1)
                S1 = Kjc.Tas(0)
                str1 = Format(15, "00  ")
                str1 = str1 + Format2(S1, "   ###.00  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.pwS(0, 1)
                str1 = Format(16, "00  ")
                str1 = str1 + Format2(S1, "#0.000000  ")
                PrintLine(Kfp, str1)
            End If
        Else
            PrintLine(Kfp, "$0  L3.pfm")
            PrintLine(Kfp, "01     《使用性》せん断ひび割れに対する検討")
            PrintLine(Kfp, "02       ディープビームのため、せん断ひび割れの使用性照査は実施していません")
        End If

        ' The condition matches the one that inserted the RCF layouts above, so this block appears
        ' only alongside them. Its tags run 0, 1, 15, 16, then 2 to 13, 17 and 18.
        If LB.示方Sw = 1 And LB.C0(4) > 0.0001 Then
            PrintLine(Kfp, "$1  LG_433i.PFM")
            S1 = LB.T_
            str1 = Format(0, "00  ")
            str1 = str1 + Format2(S1, "      ###  ")
            PrintLine(Kfp, str1)
            S1 = LB.D0
            str1 = Format(1, "00  ")
            str1 = str1 + Format2(S1, "  ##0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.C0(4)
            str1 = Format(15, "00  ")
            str1 = str1 + Format2(S1, "  ##0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.Gcl
            str1 = Format(16, "00  ")
            str1 = str1 + Format2(S1, "    #0.00  ")
            PrintLine(Kfp, str1)
            S1 = LB.Dk
            str1 = Format(2, "00  ")
            str1 = str1 + Format2(S1, "   #0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Se(0)
            str1 = Format(3, "00  ")
            str1 = str1 + Format2(S1, "####0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.Es
            str1 = Format(4, "00  ")
            str1 = str1 + Format2(S1, "  ###0.00  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Ef(0)
            str1 = Format(5, "00  ")
            str1 = str1 + Format2(S1, "##0.00000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Ww(0)
            str1 = Format(6, "00  ")
            str1 = str1 + Format2(S1, "#0.000000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.wm(0)
            str1 = Format(7, "00  ")
            str1 = str1 + Format2(S1, "#0.000000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.WL(0)
            str1 = Format(8, "00  ")
            str1 = str1 + Format2(S1, "#0.000000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.cc(0)
            str1 = Format(9, "00  ")
            str1 = str1 + Format2(S1, "   #0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.dd(0)
            str1 = Format(10, "00  ")
            str1 = str1 + Format2(S1, "   #0.000  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.Cd(0)
            str1 = Format(11, "00  ")
            str1 = str1 + Format2(S1, "   #0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.Clim
            str1 = Format(12, "00  ")
            str1 = str1 + Format2(S1, "   #0.000  ")
            PrintLine(Kfp, str1)
            S1 = LB.GiA(1, 0)
            str1 = Format(13, "00  ")
            str1 = str1 + Format2(S1, "    #0.00  ")
            PrintLine(Kfp, str1)
            S1 = Kjc.HNT(0)
            str1 = Format(17, "00  ")
            str1 = str1 + Format2(S1, "#0.000000  ")
            PrintLine(Kfp, str1)
            str1 = Format(18, "00  ") + Kjc.JION(0)
            PrintLine(Kfp, str1)

        End If

        ' The loop over j runs once, with j = 0, so each tag j*20 + k reduces to k.
        If LB.K2007Sw = 1 Then
            PrintLine(Kfp, "$0  LG_253.PFM")
            PrintLine(Kfp, "$0  1行.pfm")
            PrintLine(Kfp, "$0  LG_253I1.PFM")
            For j = 0 To 0
                S1 = Kjc.Ms(0)
                str1 = Format(j * 20 + 0, "00  ")
                str1 = str1 + Format2(S1, "####0.000  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.Kk(0)
                str1 = Format(j * 20 + 1, "00  ")
                str1 = str1 + Format2(S1, "  ##0.000  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.Jj(0)
                str1 = Format(j * 20 + 2, "00  ")
                str1 = str1 + Format2(S1, " #0.00000  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.B(0)
                str1 = Format(j * 20 + 3, "00  ")
                str1 = str1 + Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.dB(0)
                str1 = Format(j * 20 + 4, "00  ")
                str1 = str1 + Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = LB.GiA(1, 0)
                str1 = Format(j * 20 + 5, "00  ")
                str1 = str1 + Format2(S1, "    #0.00  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.SC_V(0)
                str1 = Format(j * 20 + 6, "00  ")
                str1 = str1 + Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                S1 = Kjc.SC_4Fck(0)
                str1 = Format(j * 20 + 7, "00  ")
                str1 = str1 + Format2(S1, "   ###0.0  ")
                PrintLine(Kfp, str1)
                str1 = Format(j * 20 + 8, "00  ") + "    " + Kjc.SC_HS(0)
                PrintLine(Kfp, str1)
            Next

        End If
        ' Closing Kfp ends the PRINT04G.PDT output; all drawing handles were closed earlier.
        FileClose(Kfp)
    End Sub

End Module
