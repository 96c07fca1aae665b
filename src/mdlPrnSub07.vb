' Builds the hanging-bar (吊筋) design report by writing PRINT07.PDT line by line: `$` lines name a
' heading or the .PFM/.PZK files to use, and numbered lines carry the values. Along the way it
' writes the PZK figure files through CreatePzkFile, BlockSide, BlockTop and the Symbol* helpers.
' It first sums component weights and moments from LB.comp重心 into Mz and My_, stores their
' quotient in LB.mvar吊筋x0, and derives the angles etaW from the coordinates in LB.吊筋.
' LB.mvar吊筋Dptn then picks either one load shared by all bars or a split into a 前壁側 force and a
' 扶壁側 force, while LB.設計手法 and LB.K2007Sw pick the formulas. Diameters come from the 吊筋径 table,
' are shown in the modal frmTuri or frmTuri2 form, and are read back from TuriKei and TuriKei2;
' the final diameters and lengths go into the two public arrays below.
Imports System.Math

Module mdlPrnSub07

    ''' <summary>
    ''' Diameters read back after the dialog. Slot 0 takes TuriKei and slot 1 takes TuriKei2 in the
    ''' split-load path; the single-load path writes TuriKei into both slots. Print07 sets them only
    ''' after the early-exit check, so a skipped run leaves the previous values in place.
    ''' </summary>
    Public LBDraw_TuriD(1) As Double
    ''' <summary>
    ''' Required embedment lengths after the final round-up (to 5 or to 50), indexed like
    ''' LBDraw_TuriD. Every branch that gets past the early exit assigns both slots; the single-load
    ''' path stores the same value in each.
    ''' </summary>
    Public LBDraw_TuriL(1) As Double
    '⇒吊筋の設計
    Public Sub Print07()
        '
        Dim p(10) As CPoint
        ' Anchor point for the BlockSide and BlockTop figures; its x and y are reset before every
        ' drawing call.
        Dim posit As CPoint
        Dim d As Integer
        Dim FFile As Integer    '出力ファイル№
        Dim pzkFlNo As Integer
        Dim out As String             '文字
        Dim pp As CRect
        Dim rSW As enmDrawFlag
        Dim Mz As Double            'Ｍz
        Dim My_ As Double
        Dim siya As Double
        Dim gi As Double
        Dim E_Pi1 As Double
        ' Scratch results indexed by step, not by meaning: the same index holds different
        ' quantities in different branches. For example, asiz(7) is the chosen diameter in the
        ' single-load path but the front-side force in the split path. Check which branch you are
        ' in before reading or reusing an index.
        Dim asiz(25) As Double
        Dim qq As Double
        Dim rr As Double
        Dim ww As Double, xx As Double
        Dim N1 As Double, P1 As Double
        Dim ss As Double, tt As Double
        Dim uu As Double, vv As Double
        Dim yy As Double, zz As Double
        Dim bb1 As Double, bb2 As Double
        Dim cc1 As Double, cc2 As Double
        Dim lreq As Double
        ' Circled-number counter. It advances only when a component is actually printed, so
        ' numbering stays continuous when zero-weight components are skipped.
        Dim maruNo As Integer

        ' A hanging height h1 under 0.001 is treated as "no hanging bar". The routine returns
        ' after the message before any file is opened, so PRINT07.PDT and the LBDraw arrays are
        ' not touched.
        If LB.吊筋(etk吊筋.etkh1) < 0.001 Then
            MsgBox("計算終了(吊筋検討は省略)")
            Exit Sub
        End If

        ' Every CPoint slot is created here, although only p(0) is positioned and passed to the
        ' Symbol helpers below.
        For d = 0 To p.Length - 1
            p(d) = New CPoint
        Next d
        posit = New CPoint

        ' FreeFile supplies an unused handle. OpenMode.Output truncates any existing PRINT07.PDT,
        ' so every run rewrites the whole report.
        FFile = FreeFile()
        FileOpen(FFile, APPPATH & "\Print\PRINT07.PDT", OpenMode.Output)
        '
        '吊り鉄筋の設計 
        PrintLine(FFile, "吊り鉄筋の設計")
        ' Second header line, built from the data file's name without its extension.
        PrintLine(FFile, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        PrintLine(FFile, "$M0 吊り鉄筋の計算")
        '
        PrintLine(FFile, "$1  1行.pfm")
        '
        PrintLine(FFile, "$M1 躯体の重心位置及び重量")
        ' A directive line can name both a form file and a figure file; the figure named here is
        ' created on the next line.
        PrintLine(FFile, "$0  LB_702.PFM      LB_702.PZK")
        ' pzkFlNo is reused for several figure files in turn. Each one is closed with FileClose
        ' before the next CreatePzkFile call overwrites the handle.
        pzkFlNo = CreatePzkFile("LB_702.PZK", "重心位置", 40, 20)
        posit.x = 1000
        posit.y = 600

        pp = New CRect()
        ' The drawing frame spans from 0 to the total height in one direction and to the total
        ' depth in the other.
        pp.f(0, LB.寸法(enm寸法.esz全高さ), LB.寸法(enm寸法.esz全奥行), 0)

        ' Flag bits are combined with Or: 1, 2 and &H400 give 1027.
        rSW = &H1 Or &H2 Or &H400
        BlockSide(pzkFlNo, posit, 1500, 1500, pp, enm調整種類.eat左下, rSW)

        ' Closes LB_702.PZK before the handle is reused for LB_720.
        FileClose(pzkFlNo)
        '
        Mz = 0.0
        My_ = 0.0
        PrintLine(FFile, "$0  LB_710.PFM")
        maruNo = 1
        d = 0
        ' d runs 0 to 13 and reads components 1 to 14 (d + 1). A component is printed and summed
        ' only when its W is greater than zero.
        Do While d <= 13
            If LB.comp重心(d + 1, enm重心.ejsW) > 0 Then
                ' 形状種類 equal to 2 selects a different row form (LB_712); every other value uses
                ' LB_711.
                If LB.形状種類 <> 2 Then
                    PrintLine(FFile, "$0  LB_711.PFM")
                Else
                    PrintLine(FFile, "$0  LB_712.PFM")
                End If
                ' Row label, e.g. maruNo 1 for the first printed component.
                out = MaruNum(maruNo)
                PrintLine(FFile, "010 " & out)
                '
                out = CStr(LB.comp重心(d + 1, enm重心.ejs式W))
                ' The stored formula text is printed as it stands before its numeric result on the
                ' next line.
                PrintLine(FFile, "001 " & out)
                '
                E_Pi1 = LB.comp重心(d + 1, enm重心.ejsW)
                ' W is printed with three decimals and then added to Mz.
                PrintLine(FFile, "002 " & Format2(E_Pi1, "#0.000"))
                ' Mz totals the weights and My_ the moments. Their quotient below is the
                ' centre-of-gravity distance.
                Mz = Mz + E_Pi1
                '
                out = CStr(LB.comp重心(d + 1, enm重心.ejs式X))
                PrintLine(FFile, "003 " & out)
                '
                E_Pi1 = LB.comp重心(d + 1, enm重心.ejsX)
                ' X is printed for the report only. My_ adds the stored M value rather than
                ' multiplying W by X here, so the two can differ if the stored data disagree.
                PrintLine(FFile, "004 " & Format2(E_Pi1, "#0.000"))
                '
                E_Pi1 = LB.comp重心(d + 1, enm重心.ejsM)
                ' M is printed and accumulated, e.g. 1.000 and 1.100 make My_ 2.100.
                PrintLine(FFile, "005 " & Format2(E_Pi1, "###0.000"))
                ' Adds this component's M to the moment total.
                My_ = My_ + E_Pi1
                '
                maruNo = maruNo + 1
            End If
            ' The counter is advanced by hand because this is a Do While loop; removing this line
            ' would make the loop never end.
            d = d + 1
        Loop
        ' Totals row: Mz under code 002 and My_ under code 004, matching the per-row codes.
        PrintLine(FFile, "$0  LB_715.PFM")
        PrintLine(FFile, "002 " & Format2(Mz, "#0.000"))
        PrintLine(FFile, "004 " & Format2(My_, "###0.000"))

        ' With Marume_Sw 1, x0 goes through funMarume at a 10^-3 step.
        If Marume_Sw = 1 Then
            ' Example: W 2.0 at X 0.5 and W 1.0 at X 1.1 give My_ 2.1 and Mz 3.0, so x0 = 0.700.
            LB.mvar吊筋x0 = funMarume(My_ / Mz, 10 ^ -3)
        Else
            ' Otherwise x0 is formatted to three decimals by Format2 and read back with Val, so
            ' the stored value also carries three decimals.
            LB.mvar吊筋x0 = Val(Format2(My_ / Mz, "0000.000"))
        End If

        ' Angles in degrees; slots 1 to 4 are used and slot 0 is not. They are set in the figure
        ' block below and read again in the load section. Slot 4 is set only when 吊筋数 is not zero.
        Dim etaW(4) As Double
        '
        If LB.吊筋数 = 0 Then
            ' 吊筋数 0 uses form LB_720; any other count uses LB_720B, whose angle section has more
            ' rows.
            PrintLine(FFile, "$1  LB_720.PFM      LB_720.pzk")
            ' 
            pzkFlNo = CreatePzkFile("LB_720.pzk", "吊筋の設計 重心位置", 40, 15)
            ' My_ and Mz are printed again beside the x0 coordinate.
            PrintLine(FFile, "001 " & Format2(My_, "##0.000"))
            PrintLine(FFile, "002 " & Format2(Mz, "##0.000"))
            PrintLine(FFile, "003 " & Format2(LB.吊筋(etk吊筋.etkX0), "#0.000"))
            PrintLine(FFile, "004 " & Format2(LB.吊筋(etk吊筋.etkX0) - LB.吊筋(etk吊筋.etkX1), "#0.000"))
            PrintLine(FFile, "005 " & Format2(LB.吊筋(etk吊筋.etkY0) - LB.吊筋(etk吊筋.etkY1), "#0.000"))
            ' etaW(1) is atan of the horizontal offset X0−X1 over the vertical offset Y0−Y1, in
            ' degrees. Example: offsets 0.5 and 1.0 give atan 0.5 = 26.565°.
            etaW(1) = Atan((LB.吊筋(etk吊筋.etkX0) - LB.吊筋(etk吊筋.etkX1)) / (LB.吊筋(etk吊筋.etkY0) - LB.吊筋(etk吊筋.etkY1))) * 180 / PI
            etaW(1) = funMarume(etaW(1), 10 ^ -3)
            PrintLine(FFile, "006 " & Format2(etaW(1), "#0.000"))
            '
            PrintLine(FFile, "007 " & Format2(LB.吊筋(etk吊筋.etkX2) - LB.吊筋(etk吊筋.etkX0), "#0.000"))
            PrintLine(FFile, "008 " & Format2(LB.吊筋(etk吊筋.etkY0) - LB.吊筋(etk吊筋.etkY2), "#0.000"))
            ' etaW(2) uses the opposite point: X2−X0 over Y0−Y2.
            etaW(2) = Atan((LB.吊筋(etk吊筋.etkX2) - LB.吊筋(etk吊筋.etkX0)) / (LB.吊筋(etk吊筋.etkY0) - LB.吊筋(etk吊筋.etkY2))) * 180 / PI
            etaW(2) = funMarume(etaW(2), 10 ^ -3)
            PrintLine(FFile, "009 " & Format2(etaW(2), "#0.000"))
            '
            PrintLine(FFile, "010 " & Format2(LB.吊筋(etk吊筋.etkb) / 2, "#0.000"))
            ' gi combines half the width b with the X0−X1 offset and divides by h1. Example: b
            ' 2.0, offset 0.5 and h1 1.0 give √1.25 = 1.118, so etaW(3) = atan 1.118 ≈ 48.19°.
            gi = Math.Sqrt((LB.吊筋(etk吊筋.etkb) / 2) ^ 2 + (LB.吊筋(etk吊筋.etkX0) - LB.吊筋(etk吊筋.etkX1)) ^ 2) / LB.吊筋(etk吊筋.etkh1)
            etaW(3) = Atan(gi) * 180 / PI
            etaW(3) = funMarume(etaW(3), 10 ^ -3)
            PrintLine(FFile, "013 " & Format2(etaW(3), "#0.000"))
            ' Root symbols are drawn at fixed figure coordinates that line up with the form's
            ' formula layout.
            p(0).xy(2800, 2500)
            SymbolSqrt(pzkFlNo, p(0), 875, 120)
        Else
            ' lx, ly and lw are reused for each angle below and printed just before the angle they
            ' produce.
            Dim lx As Double, ly As Double, lw As Double
            ' The figure file name is upper case here and lower case in the other branch; both
            ' open the same LB_720 figure.
            PrintLine(FFile, "$1  LB_720B.PFM     LB_720.PZK")

            pzkFlNo = CreatePzkFile("LB_720.PZK", "吊筋の設計 重心位置", 40, 15)
            PrintLine(FFile, "001 " & Format2(My_, "##0.000"))
            PrintLine(FFile, "002 " & Format2(Mz, "##0.000"))
            PrintLine(FFile, "003 " & Format2(LB.吊筋(etk吊筋.etkX0), "#0.000"))

            ' In this layout etaW(1) uses h1 as the vertical side, whereas the 吊筋数 0 branch uses
            ' Y0−Y1.
            lx = LB.吊筋(etk吊筋.etkX0) - LB.吊筋(etk吊筋.etkX1)
            ly = LB.吊筋(etk吊筋.etkh1)
            etaW(1) = Atan(lx / ly) * 180 / PI
            etaW(1) = funMarume(etaW(1), 10 ^ -3)
            PrintLine(FFile, "012 " & Format2(lx, "#0.000"))
            PrintLine(FFile, "013 " & Format2(ly, "#0.000"))
            PrintLine(FFile, "014 " & Format2(etaW(1), "#0.000"))

            ' etaW(2) is computed the same way as in the 吊筋数 0 branch, but its side lengths are
            ' also printed.
            lx = LB.吊筋(etk吊筋.etkX2) - LB.吊筋(etk吊筋.etkX0)
            ly = LB.吊筋(etk吊筋.etkY0) - LB.吊筋(etk吊筋.etkY2)
            etaW(2) = Atan(lx / ly) * 180 / PI
            etaW(2) = funMarume(etaW(2), 10 ^ -3)
            PrintLine(FFile, "015 " & Format2(lx, "#0.000"))
            PrintLine(FFile, "016 " & Format2(ly, "#0.000"))
            PrintLine(FFile, "017 " & Format2(etaW(2), "#0.000"))

            ' etaW(3) is atan(√(lx² + lw²) / ly), the same value the other branch calls gi.
            lx = LB.吊筋(etk吊筋.etkX0) - LB.吊筋(etk吊筋.etkX1)
            lw = LB.吊筋(etk吊筋.etkb) / 2
            ly = LB.吊筋(etk吊筋.etkh1)
            etaW(3) = Atan(Math.Sqrt(lx ^ 2 + lw ^ 2) / ly) * 180 / PI
            etaW(3) = funMarume(etaW(3), 10 ^ -3)
            PrintLine(FFile, "004 " & Format2(lx, "#0.000"))
            PrintLine(FFile, "005 " & Format2(lw, "#0.000"))
            PrintLine(FFile, "006 " & Format2(ly, "#0.000"))
            PrintLine(FFile, "007 " & Format2(etaW(3), "#0.000"))

            ' etaW(4) replaces the half-width with half of 扶壁間長 and uses the second point's
            ' offsets. It is read later only in the split path when 吊筋数 is not zero.
            lx = LB.吊筋(etk吊筋.etkX2) - LB.吊筋(etk吊筋.etkX0)
            lw = LB.寸法(enm寸法.esz扶壁間長) / 2
            ly = LB.吊筋(etk吊筋.etkY0) - LB.吊筋(etk吊筋.etkY2)
            etaW(4) = Atan(Math.Sqrt(lx ^ 2 + lw ^ 2) / ly) * 180 / PI
            etaW(4) = funMarume(etaW(4), 10 ^ -3)
            PrintLine(FFile, "008 " & Format2(lx, "#0.000"))
            PrintLine(FFile, "009 " & Format2(lw, "#0.000"))
            PrintLine(FFile, "010 " & Format2(ly, "#0.000"))
            PrintLine(FFile, "011 " & Format2(etaW(4), "#0.000"))
            ' Two root symbols here against one in the 吊筋数 0 layout, matching the longer form.
            p(0).xy(2900, 2400)
            SymbolSqrt(pzkFlNo, p(0), 875, 120)
            p(0).xy(2900, 3200)
            SymbolSqrt(pzkFlNo, p(0), 875, 120)
        End If

        ' Still drawing into the LB_720 figure opened in whichever branch ran above. The handle
        ' stays open until the FileClose after BlockTop.
        posit.x = 500
        posit.y = 500
        ' The side frame's height now includes h1 on top of the total height.
        pp.f(0, LB.寸法(enm寸法.esz全高さ) + LB.吊筋(etk吊筋.etkh1), LB.寸法(enm寸法.esz全奥行), 0)
        ' The same kind of flag word as before, built from named enmDrawFlag members.
        rSW = enmDrawFlag.etk奥行Dim Or enmDrawFlag.etkFlag
        '
        BlockSide(pzkFlNo, posit, 1200, 2500, pp, enm調整種類.eat左上, rSW)
        posit.x = 500
        posit.y = 3500

        ' Plan view drawn below the side view in the same figure.
        rSW = &H1 Or &H800 '2Dの時  '= 2049 
        BlockTop(pzkFlNo, posit, 1200, 1200, CType(10, enm調整種類), rSW)
        ' Closes LB_720; every later figure gets a fresh handle from CreatePzkFile.
        FileClose(pzkFlNo)
        '
        If LB.mvar吊筋Dptn = 0 Then
            '中間鉄筋使用
            PrintLine(FFile, "$M1 吊筋に作用する荷重")

            ' Dptn 0 sizes a single bar group from one load (N1 or P1); any other Dptn splits the
            ' load into front-wall and buttress-side forces and sizes two groups. SW_TR_P chooses
            ' the load form here, and later the value of P1 and the Ｎ/Ｐ labels.
            If SW_TR_P = 0 Then
                PrintLine(FFile, "$1  LB_730A.PFM")
            Else
                PrintLine(FFile, "$1  LB_730B.PFM")
            End If

            ' Divisor for sharing the total load among bars: 3 when 吊筋数 is 0, 4 when it is 1, and
            ' 6 for any other count.
            Dim number As Integer = 0
            If LB.吊筋数 = 0 Then
                number = 3
            ElseIf LB.吊筋数 = 1 Then
                number = 4
            Else
                number = 6
            End If

            ' asiz(1) is Mz times unit weight, asiz(2) is 5% of it, asiz(3) is depth × width ×
            ' 3.0, and asiz(4) is their sum. Example: Mz 3.0 × 24.5 = 73.50, plus 3.675, plus 1.0
            ' × 1.2 × 3.0 = 3.60, gives about 80.78.
            asiz(1) = Mz * LB.単重(1)
            ' Each rounding is conditional on Marume_Sw. When it is 1, every later step works from
            ' the already rounded value.
            If Marume_Sw = 1 Then asiz(1) = funMarume(asiz(1), 10 ^ -2)
            asiz(2) = asiz(1) * 5 / 100
            If Marume_Sw = 1 Then asiz(2) = funMarume(asiz(2), 10 ^ -2)
            asiz(3) = LB.寸法(enm寸法.esz全奥行) * LB.寸法(enm寸法.esz全巾) * 3.0
            If Marume_Sw = 1 Then asiz(3) = funMarume(asiz(3), 10 ^ -2)
            asiz(4) = asiz(1) + asiz(2) + asiz(3)
            If Marume_Sw = 1 Then asiz(4) = funMarume(asiz(4), 10 ^ -2)
            ' asiz(5) is the per-bar share times k, divided by cos etaW(3). Example: 80.78 / 3 =
            ' 26.93, and dividing by cos 48.19° (0.667) gives about 40.39 when k is 1.
            asiz(5) = asiz(4) / number * LB.mvar吊筋k / Math.Cos(etaW(3) / 180 * PI)
            If Marume_Sw = 1 Then asiz(5) = funMarume(asiz(5), 10 ^ -2)

            ' N1 always includes the cosine division. P1 equals N1 when SW_TR_P is 0; otherwise P1
            ' is the per-bar share times k without the cosine, so it is smaller whenever etaW(3)
            ' is above zero.
            N1 = asiz(5)
            If SW_TR_P = 0 Then '中間位置（N'作用）
                P1 = N1  '壁面中心位置に作用する水平荷重(kN)
            Else '中間鉄筋位置(T作用）
                P1 = asiz(4) / number * LB.mvar吊筋k '中間位置に作用する水平荷重(N)
            End If
            ' N1 and P1 go through funMarume whatever Marume_Sw is.
            N1 = funMarume(N1, 10 ^ -2)
            P1 = funMarume(P1, 10 ^ -2)

            ' Value lines use the codes the LB_730A/B forms expect; their order in the file
            ' follows these PrintLine calls.
            PrintLine(FFile, "001 " & Format2(Mz, "#0.000")) '長さｃ
            PrintLine(FFile, "002 " & Format2(LB.単重(1), "#0.00")) '単位重量
            PrintLine(FFile, "003 " & Format2(asiz(1), "###0.00"))
            PrintLine(FFile, "004 " & Format2(asiz(2), "###0.00"))
            PrintLine(FFile, "005 " & Format2(LB.寸法(enm寸法.esz全奥行), "#0.00")) '奥行
            PrintLine(FFile, "006 " & Format2(LB.寸法(enm寸法.esz全巾), "#0.00")) '巾
            ' The printed 3.00 must match the 3.0 factor in asiz(3); change both together.
            PrintLine(FFile, "007  3.00")
            PrintLine(FFile, "008 " & Format2(asiz(3), "###0.00"))
            PrintLine(FFile, "009 " & Format2(asiz(4), "###0.00"))
            PrintLine(FFile, "010 " & Format2(etaW(3), "#0.000"))
            PrintLine(FFile, "011 " & Format2(N1, "##0.00"))
            PrintLine(FFile, "012 " & Format2(LB.mvar吊筋k, "0.00"))
            ' number is an Integer printed with the ##0 pattern.
            PrintLine(FFile, "013 " & Format2(number, "##0"))
            PrintLine(FFile, "014 " & Format2(P1, "##0.00"))

            ' 設計手法 0 uses the allowable stresses in LB.許容応力度. Other values use the Zr strengths
            ' divided by LB.mvar吊筋Gb, with K2007Sw choosing between the two formats.
            If LB.設計手法 = 0 Then

                PrintLine(FFile, "$M1 必要鉄筋径")
                '最大鉄筋径
                PrintLine(FFile, "$0  LB_731.PFM      LB_731.PZK")
                ' ftl is printed as a whole number; the 3.14 on the next line is the same constant
                ' used in the asiz(6) formula.
                PrintLine(FFile, "002 " & Format2(LB.許容応力度(enm許容応力度.ftl), "##0"))
                PrintLine(FFile, "003 3.14")
                ' Required size from N1. Example: N1 40.39 and ftl 180 give 80780 / 84780 = 0.953,
                ' whose square root is 0.98. The table search then looks for an entry above 9.8.
                asiz(6) = Math.Sqrt(2 * N1 * 1000 / (LB.許容応力度(enm許容応力度.ftl) * 100 * 3.14 * 1.5))
                If Marume_Sw = 1 Then asiz(6) = funMarume(asiz(6), 10 ^ -2)

                PrintLine(FFile, "001 " & Format2(N1, "##0.00"))
                PrintLine(FFile, "005 " & Format2(asiz(6), "#0.00"))
                ' Picks the first table entry, in index order 1 to 31, that is strictly greater
                ' than asiz(6) × 10. If none qualifies, TuriKei keeps whatever value it had
                ' before.
                For d = 1 To 31 ' dmax_IO - 1
                    If 吊筋径(d) > asiz(6) * 10 Then
                        TuriKei = 吊筋径(d)
                        GoTo aaa
                    End If
                Next d
' Reached by the GoTo or by the loop running out.
aaa:
                ' The dialog shows the computed size. The print dialog is hidden and disposed
                ' first, and frmTuri is shown modally over frmMain.
                frmTuri.Lbl必要鉄筋径.Text = Format(asiz(6), "0.00")
                frmPrnDlg.Hide()
                frmPrnDlg.Dispose()
                frmTuri.ShowDialog(frmMain)
                ' TuriKei is read only after the dialog closes, so asiz(7) and everything below
                ' use whatever TuriKei holds at that point.
                asiz(7) = TuriKei
                PrintLine(FFile, "006 " & Format(asiz(7), "#0"))
                ' The Ｎ or Ｐ label follows the same SW_TR_P switch that chose P1.
                If SW_TR_P = 0 Then
                    PrintLine(FFile, "07  Ｎ")
                Else
                    PrintLine(FFile, "07  Ｐ")
                End If
                ' The figure for LB_731 is written after the values; its root symbols sit at fixed
                ' positions.
                pzkFlNo = CreatePzkFile("LB_731.PZK", "吊筋の設計 必要鉄筋径", 40, 15)
                p(0).xy(550, 800)
                SymbolSqrt(pzkFlNo, p(0), 1100, 320)
                p(0).xy(550, 1300)
                SymbolSqrt(pzkFlNo, p(0), 1400, 320)
                FileClose(pzkFlNo)
                ' The single-load path uses one diameter for both drawing slots.
                LBDraw_TuriD(0) = TuriKei
                LBDraw_TuriD(1) = TuriKei
            Else
                ' K2007Sw 0 sizes from fvydT over Gb with a square root. Any other value checks
                ' capacity against each table diameter instead.
                If LB.K2007Sw = 0 Then
                    '常時Ｒbσat
                    asiz(6) = Math.Sqrt(2 * N1 * 1000 / (3.14 * Zr.fvydT * 100 / LB.mvar吊筋Gb))
                    ' asiz(6) rises with Gb because Gb divides the strength. Example: Gb 1.0
                    ' versus 1.3 increases asiz(6) by √1.3, about 14%.
                    If Marume_Sw = 1 Then asiz(6) = funMarume(asiz(6), 10 ^ -2)
                    ' Same first-greater-than search as in the 設計手法 0 branch.
                    For d = 1 To 31 ' dmax_IO - 1
                        If 吊筋径(d) > asiz(6) * 10 Then
                            TuriKei = 吊筋径(d)
                            GoTo bbb
                        End If
                    Next d
' The section heading and form line for this branch are written only after the dialog has closed.
bbb:
                    frmTuri.Lbl必要鉄筋径.Text = Format(asiz(6), "0.00")
                    frmPrnDlg.Hide()
                    frmPrnDlg.Dispose()
                    frmTuri.ShowDialog(frmMain)
                    asiz(7) = TuriKei
                    ' Value codes in the LG forms are two-digit, unlike the three-digit LB codes.
                    PrintLine(FFile, "$M1 必要鉄筋径")
                    PrintLine(FFile, "$0  LG_731.PFM      LG_731.PZK")
                    PrintLine(FFile, "01  " & Format2(N1, "##0.00"))
                    PrintLine(FFile, "02  " & "3.14")
                    PrintLine(FFile, "03  " & Format2(Zr.fvydT, "##0.0"))
                    PrintLine(FFile, "04  " & Format2(LB.mvar吊筋Gb, "0.0"))
                    PrintLine(FFile, "05  " & Format2(asiz(6), "##0.00"))
                    PrintLine(FFile, "06  " & Format(asiz(7), "#0"))
                    If SW_TR_P = 0 Then
                        PrintLine(FFile, "07  Ｎ")
                    Else
                        PrintLine(FFile, "07  Ｐ")
                    End If
                    pzkFlNo = CreatePzkFile("LG_731.PZK", "吊筋の設計 必要鉄筋径", 40, 15)
                    p(0).xy(550, 800)
                    SymbolSqrt(pzkFlNo, p(0), 880, 320)
                    p(0).xy(550, 1300)
                    SymbolSqrt(pzkFlNo, p(0), 1380, 320)
                    FileClose(pzkFlNo)
                    LBDraw_TuriD(0) = TuriKei
                    LBDraw_TuriD(1) = TuriKei
                Else
                    '2007終局
                    PrintLine(FFile, "$M1 必要鉄筋径")
                    ' 吊筋降伏強度Sw chooses both the form and whether capacity uses fvydT (switch 0) or
                    ' fydT (any other value).
                    If LB.吊筋降伏強度Sw = 0 Then
                        PrintLine(FFile, "$0  LG_731N1_2.PFM")
                    Else
                        PrintLine(FFile, "$0  LG_731N1.PFM")
                    End If
                    ' ss is the factored load γf × N1, rounded at 0.01.
                    ss = LB.mvar吊筋γf * N1
                    ss = funMarume(ss, 10 ^ -2)
                    ' Capacity uu for table diameter d is 3.14 × d² × strength / (2000 × Gb).
                    ' Example: d 13, strength 345 and Gb 1.0 give 91.54.
                    For d = 1 To 31
                        If LB.吊筋降伏強度Sw = 0 Then
                            uu = 3.14 * 吊筋径(d) ^ 2 * Zr.fvydT / (2 * 1000 * LB.mvar吊筋Gb)
                        Else
                            uu = 3.14 * 吊筋径(d) ^ 2 * Zr.fydT / (2 * 1000 * LB.mvar吊筋Gb)
                        End If
                        uu = funMarume(uu, 10 ^ -2)
                        ' The first diameter with γi × ss ≤ uu is taken, and ww is the ratio, at
                        ' most 1. Example: 50 / 91.54 gives ww 0.55. If no entry passes, qq and ww
                        ' remain 0.
                        If LB.mvar吊筋γi * ss <= 1.0 * uu Then
                            qq = 吊筋径(d)
                            ww = LB.mvar吊筋γi * ss / uu
                            ww = funMarume(ww, 10 ^ -2)
                            Exit For
                        End If
                    Next d
                    '
                    TuriKei = qq
                    ' The label shows dashes because this method computes no required size; qq
                    ' goes to the dialog through TuriKei.
                    frmTuri.Lbl必要鉄筋径.Text = "-----"
                    frmPrnDlg.Hide()
                    frmPrnDlg.Dispose()
                    frmTuri.ShowDialog(frmMain)
                    asiz(7) = TuriKei
                    ' The check values are written after the dialog. uu and ww come from the last
                    ' pass of the loop, which is the chosen diameter when the loop exited early.
                    PrintLine(FFile, "$0  LG_731N2.PFM")
                    PrintLine(FFile, "30  前壁側")
                    PrintLine(FFile, "01  " & Format2(N1, "##0.00"))
                    If LB.吊筋降伏強度Sw = 0 Then
                        PrintLine(FFile, "02  " & Format2(Zr.fvydT, "##0.00"))
                    Else
                        PrintLine(FFile, "02  " & Format2(Zr.fydT, "##0.0"))
                    End If
                    PrintLine(FFile, "20  " & Format2(qq, "##0"))
                    PrintLine(FFile, "21  " & Format2(LB.mvar吊筋γf, "0.0"))
                    PrintLine(FFile, "22  " & Format2(ss, "##0.00"))
                    PrintLine(FFile, "23  " & Format2(LB.mvar吊筋Gb, "0.0"))
                    PrintLine(FFile, "24  " & Format2(uu, "##0.00"))
                    PrintLine(FFile, "25  " & Format2(ww, "#0.00"))

                    PrintLine(FFile, "006 " & Format2(asiz(7), "##0")) 'D13最大鉄筋径
                    PrintLine(FFile, "11  " & Format2(LB.mvar吊筋γi, "0.0"))

                    LBDraw_TuriD(0) = TuriKei
                    LBDraw_TuriD(1) = TuriKei
                End If
            End If
            '
            If LB.設計手法 = 0 Then

                ' Embedment length for the single-load path. It reuses asiz(7), the diameter read
                ' back after the dialog.
                PrintLine(FFile, "$M1 必要埋込長")
                PrintLine(FFile, "$0  LB_732.PFM")
                ' These printed constants must stay equal to the ones in the asiz(8) formula.
                PrintLine(FFile, "001 1.203")
                PrintLine(FFile, "002 0.7")
                PrintLine(FFile, "003 0.000195")
                PrintLine(FFile, "004 " & Format2(LB.mvar吊筋t, " 0"))
                PrintLine(FFile, "044 × " & Format2(LB.mvar吊筋t, "0"))
                PrintLine(FFile, "005 " & Format2(LB.許容応力度(enm許容応力度.fbal), "##0.0"))

                ' Strength factor t/(1.203 + 0.7t − 0.000195t²). Example: t 30 gives 30 / 22.03 =
                ' 1.362, which is then multiplied by fbal.
                asiz(8) = LB.mvar吊筋t / (1.203 + 0.7 * LB.mvar吊筋t - 0.000195 * LB.mvar吊筋t * LB.mvar吊筋t) * LB.許容応力度(enm許容応力度.fbal)
                asiz(8) = funMarume(asiz(8), 10 ^ -1)
                PrintLine(FFile, "006 " & Format2(asiz(8), "##0.0"))
                ' asiz(9) is asiz(8)/30 and is always rounded at 0.01.
                asiz(9) = funMarume(asiz(8) / 30, 10 ^ -2)
                PrintLine(FFile, "007 " & Format2(asiz(9), "#0.00"))

                '応力度と引張鉄筋比から長期許容付着応力度
                '鉄筋１本あたりの周長(mm）
                PrintLine(FFile, "011 " & Format2(asiz(7) / 10, "#0.0"))
                '必要埋込長
                '長期許容付着力(kN)
                '最大鉄筋の長期許容付着応力度（Ｎ/mm2)

                If asiz(7) * asiz(9) <> 0 Then
                    ' Runs only when both diameter and asiz(9) are non-zero. Otherwise asiz(10)
                    ' stays 0 from the array's initial value, and a 0 length is printed.
                    PrintLine(FFile, "010 " & Format2(P1, "####0.00"))
                    ' Divides P1 × 1000 by 6.28 × (diameter/10) × asiz(9) × 100 × 1.5 × 1.5.
                    asiz(10) = P1 * 1000 / (6.28 * asiz(7) / 10 * asiz(9) * 100 * 1.5 * 1.5)
                    If Marume_Sw = 1 Then asiz(10) = funMarume(asiz(10), 10 ^ -1)
                End If
                PrintLine(FFile, "012 " & Format2(asiz(10), "###0.0"))
                ' Rounds up to the next multiple of 5: 123.4 becomes 125, while exactly 125 stays
                ' 125.
                asiz(11) = -Int(-asiz(10) / 5) * 5
                PrintLine(FFile, "013 " & Format2(asiz(11), "##0"))

                If SW_TR_P = 0 Then
                    PrintLine(FFile, "14  Ｎ'")
                Else
                    PrintLine(FFile, "14  Ｔ")
                End If

                ' The same length is stored for both sides.
                LBDraw_TuriL(0) = asiz(11)
                LBDraw_TuriL(1) = asiz(11)
            Else
                ' siya is taken from LB.GmC: (0,0) when 吊筋Gc is 0, (1,0) when it is 1, and (0,1)
                ' for any other value.
                If LB.mvar吊筋Gc = 0 Then
                    siya = LB.GmC(0, 0)
                ElseIf LB.mvar吊筋Gc = 1 Then
                    siya = LB.GmC(1, 0)
                Else
                    siya = LB.GmC(0, 1)
                End If
                ' Both GmC formats scale the strength factor by Fck instead of fbal.
                If LB.K2007Sw = 0 Then
                    asiz(8) = LB.mvar吊筋t / (1.203 + 0.7 * LB.mvar吊筋t - 0.000195 * LB.mvar吊筋t * LB.mvar吊筋t) * LB.Fck
                    If Marume_Sw = 1 Then asiz(8) = funMarume(asiz(8), 10 ^ -1)
                    ' Bond value 0.28 × asiz(8)^(2/3) × 0.4 / siya. Example: asiz(8) 30 gives 0.28
                    ' × 9.655 × 0.4 = 1.081, which becomes 0.83 when siya is 1.3.
                    asiz(9) = 0.28 * asiz(8) ^ (2 / 3) * 0.4 / siya
                    If Marume_Sw = 1 Then asiz(9) = funMarume(asiz(9), 10 ^ -2)
                    '応力度と引張鉄筋比から長期許容付着応力度
                    '鉄筋１本あたりの周長(mm）

                    '必要埋込長
                    '長期許容付着力(kN)
                    '最大鉄筋の長期許容付着応力度（Ｎ/mm2)

                    asiz(10) = P1 * 1000 / (6.28 * asiz(7) / 10 * asiz(9) * 100 * 1.5 * LB.mvar吊筋Alf)
                    ' The length adds the factor Alf to the 1.5 in the divisor.
                    If Marume_Sw = 1 Then asiz(10) = funMarume(asiz(10), 10 ^ -1)
                    ' Rounded up to a multiple of 5, as in the allowable-stress branch.
                    asiz(11) = -Int(-asiz(10) / 5) * 5

                    PrintLine(FFile, "$M1 必要埋込長")
                    '-----
                    PrintLine(FFile, "$0  LG_732.PFM")
                    ' t is printed three times with different prefixes and a suffix, to fill
                    ' separate places in the LG_732 form.
                    PrintLine(FFile, "01   " & ValToStr(LB.mvar吊筋t, "0", 1) & " ")
                    PrintLine(FFile, "02  x" & ValToStr(LB.mvar吊筋t, "0", 1) & " ")
                    PrintLine(FFile, "03  x" & ValToStr(LB.mvar吊筋t, "0", 1) & "$U2$Z")
                    PrintLine(FFile, "04  " & Format2(LB.Fck, "#0.0"))
                    PrintLine(FFile, "05  " & Format2(asiz(8), "#0.0"))
                    PrintLine(FFile, "06  " & ValToStr(asiz(9), "0.00", 4))
                    PrintLine(FFile, "07  " & Format2(asiz(7) / 10, "#0.0"))
                    PrintLine(FFile, "08  " & Format2(LB.mvar吊筋Alf, "0.0"))

                    PrintLine(FFile, "09  " & Format2(P1, "##0.00"))
                    PrintLine(FFile, "10  " & Format2(asiz(10), "##0.0"))
                    PrintLine(FFile, "11  " & Format2(asiz(11), "##0"))
                    PrintLine(FFile, "20  " & Format(siya, "0.00"))

                    If SW_TR_P = 0 Then
                        PrintLine(FFile, "12  Ｎ'")
                    Else
                        PrintLine(FFile, "12  Ｔ")
                    End If

                    LBDraw_TuriL(0) = asiz(11)
                    LBDraw_TuriL(1) = asiz(11)
                Else
                    '2007終局
                    PrintLine(FFile, "$0  1行.pfm")

                    PrintLine(FFile, "$M1 必要埋込長")
                    PrintLine(FFile, "$0  LG_732N1.PFM")

                    ' Same factor and bond formulas as in the K2007Sw 0 branch, stored in asiz(15)
                    ' and asiz(16). The forms read values by code, not by array index.
                    asiz(15) = LB.mvar吊筋t / (1.203 + 0.7 * LB.mvar吊筋t - 0.000195 * LB.mvar吊筋t * LB.mvar吊筋t) * LB.Fck
                    If Marume_Sw = 1 Then asiz(15) = funMarume(asiz(15), 10 ^ -1)

                    ' The bond value is printed through ValToStr with four significant places.
                    asiz(16) = 0.28 * asiz(15) ^ (2 / 3) * 0.4 / siya
                    If Marume_Sw = 1 Then asiz(16) = funMarume(asiz(16), 10 ^ -2)
                    PrintLine(FFile, "01  " & Format2(LB.mvar吊筋t, "#0"))
                    PrintLine(FFile, "02  " & Format(asiz(15), "#0.0"))

                    PrintLine(FFile, "03  " & Format(LB.Fck, "0.0"))
                    PrintLine(FFile, "04  " & ValToStr(asiz(16), "0.00", 4))
                    PrintLine(FFile, "20  " & Format(siya, "0.00"))
                    PrintLine(FFile, "015 x" & Format2(LB.mvar吊筋t, "#0"))
                    ' yy is the factored load γf × P1, rounded at 0.01.
                    yy = LB.mvar吊筋γf * P1
                    yy = funMarume(yy, 10 ^ -2)

                    ' Unlike the earlier formulas, the diameter is used without /10 and the 100
                    ' factor is absent. Example: γi 1, yy 40, Gb 1, d 13, bond 0.83 and Alf 1 give
                    ' 40000 / 101.6 ≈ 394.
                    lreq = LB.mvar吊筋γi * yy * 1000 * LB.mvar吊筋Gb / (6.28 * asiz(7) * asiz(16) * 1.5 * LB.mvar吊筋Alf)
                    asiz(17) = lreq
                    asiz(17) = funMarume(asiz(17), 10 ^ 0)

                    ' Rounds up to the next multiple of 50, so 394 becomes 400.
                    asiz(18) = -Int(-asiz(17) / 50) * 50

                    ' bb1 is the bond capacity at the rounded length. Because asiz(18) ≥ asiz(17),
                    ' cc1 ≤ about 1. Example: 101.6 × 400 / 1000 = 40.66, so cc1 = 40 / 40.66 =
                    ' 0.98.
                    bb1 = 6.28 * asiz(7) * asiz(16) * 1.5 * LB.mvar吊筋Alf * asiz(18) / (10 ^ 3 * LB.mvar吊筋Gb)
                    bb1 = funMarume(bb1, 10 ^ -2)
                    cc1 = LB.mvar吊筋γi * yy / bb1
                    cc1 = funMarume(cc1, 10 ^ -2)

                    ' The second form writes the front-wall check values; length 008 is the
                    ' rounded value that goes to the drawing.
                    PrintLine(FFile, "$0  LG_732N2.PFM")
                    PrintLine(FFile, "30  前壁側")
                    PrintLine(FFile, "20  " & Format2(asiz(17), "###0"))
                    PrintLine(FFile, "21  " & Format2(LB.mvar吊筋γf, "0.0"))
                    PrintLine(FFile, "01  " & Format2(P1, "##0.00"))
                    PrintLine(FFile, "22  " & Format2(yy, "##0.00"))
                    PrintLine(FFile, "006 " & Format2(asiz(7), "##0")) 'D13最大鉄筋径
                    PrintLine(FFile, "23  " & Format2(LB.mvar吊筋Gb, "0.0"))

                    PrintLine(FFile, "04  " & ValToStr(asiz(16), "0.00", 4))

                    PrintLine(FFile, "013 " & Format2(LB.mvar吊筋Alf, "0.0"))
                    PrintLine(FFile, "24  " & Format2(bb1, "##0.00"))
                    PrintLine(FFile, "11  " & Format2(LB.mvar吊筋γi, "0.0"))
                    PrintLine(FFile, "25  " & Format2(cc1, "#0.00"))
                    PrintLine(FFile, "008 " & Format2(asiz(18), "###0"))
                    ' Single-load path: both drawing lengths take the 50-rounded value.
                    LBDraw_TuriL(0) = asiz(18)
                    LBDraw_TuriL(1) = asiz(18)
                End If
            End If
            '==============================================================================
        Else
            ' Split-load path; 吊筋数 0 uses form LB_730C and other counts use LB_730D.
            PrintLine(FFile, "$M1 吊筋に作用する荷重")
            If LB.吊筋数 = 0 Then
                PrintLine(FFile, "$1  LB_730C.PFM")
            Else
                PrintLine(FFile, "$1  LB_730D.PFM")
            End If
            PrintLine(FFile, "001 " & Format2(Mz, "#0.000")) '長さｃ
            PrintLine(FFile, "002 " & Format2(LB.単重(1), "#0.00")) '単位重量
            ' Same weight steps as the single-load path.
            asiz(1) = Mz * LB.単重(1)
            If Marume_Sw = 1 Then asiz(1) = funMarume(asiz(1), 10 ^ -2)

            PrintLine(FFile, "003 " & Format2(asiz(1), "###0.00"))
            asiz(2) = asiz(1) * 5 / 100
            If Marume_Sw = 1 Then asiz(2) = funMarume(asiz(2), 10 ^ -2)

            PrintLine(FFile, "004 " & Format2(asiz(2), "###0.00"))
            PrintLine(FFile, "005 " & Format2(LB.寸法(enm寸法.esz全奥行), "#0.00")) '奥行
            PrintLine(FFile, "006 " & Format2(LB.寸法(enm寸法.esz全巾), "#0.00")) '巾
            PrintLine(FFile, "007 3.00")
            asiz(3) = LB.寸法(enm寸法.esz全奥行) * LB.寸法(enm寸法.esz全巾) * 3.0
            If Marume_Sw = 1 Then asiz(3) = funMarume(asiz(3), 10 ^ -2)
            PrintLine(FFile, "008 " & Format2(asiz(3), "###0.00"))
            ' Here k multiplies the whole sum, which is always rounded, and no division by a bar
            ' count happens at this point.
            asiz(4) = (asiz(1) + asiz(2) + asiz(3)) * LB.mvar吊筋k
            asiz(4) = funMarume(asiz(4), 10 ^ -2)
            PrintLine(FFile, "009 " & Format2(LB.mvar吊筋k, "0.00"))
            PrintLine(FFile, "010 " & Format2(asiz(4), "###0.00"))
            ' The angles in radians for Sin and Cos. eta(4) is read only when 吊筋数 is not zero.
            Dim eta(4) As Double
            Dim z(10) As Double
            '
            If LB.吊筋数 = 0 Then
                ' Converts the degree values computed in the figure block.
                eta(1) = etaW(1) * PI / 180
                eta(2) = etaW(2) * PI / 180
                eta(3) = etaW(3) * PI / 180
                ' asiz(5) = asiz(4) × sin η1 / sin(η1 + η2). Example: 80.78 with η1 26.565° and η2
                ' 30° gives 80.78 × 0.4472 / 0.8345 = 43.29.
                asiz(5) = asiz(4) * Math.Sin(eta(1)) / Math.Sin(eta(1) + eta(2))
                asiz(5) = funMarume(asiz(5), 10 ^ -2)
                ' Cos η2 part of asiz(5); 43.29 × 0.866 gives 37.49.
                asiz(6) = asiz(5) * Math.Cos(eta(2))
                asiz(6) = funMarume(asiz(6), 10 ^ -2)
                ' Half of what is left, e.g. (80.78 − 37.49) / 2 = 21.65. The embedment section
                ' reads it as the front-side load.
                asiz(7) = (asiz(4) - asiz(6)) * 1 / 2
                asiz(7) = funMarume(asiz(7), 10 ^ -2)
                ' Divided by cos η3, e.g. 21.65 / 0.667 gives 32.47. It is used for the front-side
                ' diameter.
                asiz(8) = asiz(7) / Math.Cos(eta(3))
                asiz(8) = funMarume(asiz(8), 10 ^ -2)
                PrintLine(FFile, "011 " & Format2(etaW(1), "#0.000"))
                PrintLine(FFile, "012 " & Format2(etaW(2), "#0.000"))
                PrintLine(FFile, "013 " & Format2(asiz(5), "##0.00"))
                PrintLine(FFile, "014 " & Format2(asiz(6), "##0.00"))
                PrintLine(FFile, "015 " & Format2(asiz(7), "##0.00"))
                PrintLine(FFile, "016 " & Format2(etaW(3), "#0.000"))
                PrintLine(FFile, "017 " & Format2(asiz(8), "##0.00"))
            Else
                ' Here each side has its own sine ratio, cosine, halving and inclined division:
                ' z(0) to z(3) use η2 and η1 and then η3, while z(4) to z(7) use η1 and η2 and
                ' then η4.
                eta(1) = etaW(1) * PI / 180
                eta(2) = etaW(2) * PI / 180
                eta(3) = etaW(3) * PI / 180
                eta(4) = etaW(4) * PI / 180

                ' The sine ratio pairs sin η2 with the front side; z(4) below uses sin η1.
                z(0) = asiz(4) * Math.Sin(eta(2)) / Math.Sin(eta(1) + eta(2))
                z(0) = funMarume(z(0), 10 ^ -2)
                ' Each z is funMarume-rounded at 0.01 before the next step uses it.
                z(1) = z(0) * Math.Cos(eta(1))
                z(1) = funMarume(z(1), 10 ^ -2)
                z(2) = z(1) / 2
                z(2) = funMarume(z(2), 10 ^ -2)
                z(3) = z(2) / Math.Cos(eta(3))
                z(3) = funMarume(z(3), 10 ^ -2)

                ' Buttress-side chain: sine ratio, cos η2 part, half, then divided by cos η4.
                z(4) = asiz(4) * Math.Sin(eta(1)) / Math.Sin(eta(1) + eta(2))
                z(4) = funMarume(z(4), 10 ^ -2)
                z(5) = z(4) * Math.Cos(eta(2))
                z(5) = funMarume(z(5), 10 ^ -2)
                z(6) = z(5) / 2
                z(6) = funMarume(z(6), 10 ^ -2)
                z(7) = z(6) / Math.Cos(eta(4))
                z(7) = funMarume(z(7), 10 ^ -2)
                PrintLine(FFile, "011 " & Format2(etaW(1), "#0.000"))
                PrintLine(FFile, "012 " & Format2(etaW(2), "#0.000"))
                PrintLine(FFile, "013 " & Format2(z(0), "##0.00"))
                PrintLine(FFile, "014 " & Format2(z(1), "##0.00"))
                PrintLine(FFile, "015 " & Format2(z(2), "##0.00"))
                PrintLine(FFile, "016 " & Format2(etaW(3), "#0.000"))
                '
                PrintLine(FFile, "017 " & Format2(z(3), "##0.00"))
                PrintLine(FFile, "018 " & Format2(z(4), "##0.00"))
                PrintLine(FFile, "019 " & Format2(z(5), "##0.00"))
                PrintLine(FFile, "020 " & Format2(z(6), "##0.00"))
                PrintLine(FFile, "021 " & Format2(etaW(4), "#0.000"))
                PrintLine(FFile, "022 " & Format2(z(7), "##0.00"))
                ' Copies the z results into the indices that the 吊筋数 0 layout fills: asiz(7) and
                ' asiz(8) front, asiz(6) and asiz(5) buttress side. The code below then reads the
                ' same indices for both layouts.
                asiz(7) = z(2)
                asiz(8) = z(3)
                asiz(6) = z(6)
                asiz(5) = z(7)
            End If

            ' The allowable-stress split path sizes both sides against ftl and fsl.
            If LB.設計手法 = 0 Then
                PrintLine(FFile, "$M1 必要鉄筋径")
                PrintLine(FFile, "$0  LB_731A.PFM     LB_731A.PZK")
                ' The figure file is created before the values here, and its symbols are drawn
                ' after the dialog.
                pzkFlNo = CreatePzkFile("LB_731A.PZK", "吊筋の設計 必要鉄筋径", 46, 35)
                '最大鉄筋径
                asiz(9) = Math.Sqrt(2 * asiz(8) * 1000 / (LB.許容応力度(enm許容応力度.ftl) * 100 * 3.14 * 1.5))
                ' asiz(9) and asiz(10) are the front-side sizes for ftl and fsl; the larger one is
                ' used for the search.
                asiz(10) = Math.Sqrt(2 * asiz(8) * 1000 / (LB.許容応力度(enm許容応力度.fsl) * 100 * 3.14 * 1.5))
                If Marume_Sw = 1 Then
                    asiz(9) = funMarume(asiz(9), 10 ^ -2)
                    asiz(10) = funMarume(asiz(10), 10 ^ -2)
                End If
                PrintLine(FFile, "001 " & Format2(asiz(8), "##0.00"))
                PrintLine(FFile, "002 " & Format2(LB.許容応力度(enm許容応力度.ftl), "##0"))
                PrintLine(FFile, "003 " & Format2(LB.許容応力度(enm許容応力度.fsl), "##0"))
                PrintLine(FFile, "004 " & Format2(asiz(9), "#0.00"))
                PrintLine(FFile, "005 " & Format2(asiz(10), "#0.00"))
                '必要鉄筋径
                '最大引張力に対する鉄筋径
                asiz(12) = Math.Sqrt(2 * asiz(5) * 1000 / (LB.許容応力度(enm許容応力度.ftl) * 100 * 3.14 * 1.5))
                ' The buttress-side sizes come from asiz(5) in the same way.
                asiz(13) = Math.Sqrt(2 * asiz(5) * 1000 / (LB.許容応力度(enm許容応力度.fsl) * 100 * 3.14 * 1.5))
                If Marume_Sw = 1 Then
                    asiz(12) = funMarume(asiz(12), 10 ^ -2)
                    asiz(13) = funMarume(asiz(13), 10 ^ -2)
                End If

                PrintLine(FFile, "007 " & Format2(asiz(5), "##0.00"))
                PrintLine(FFile, "008 " & Format2(asiz(12), "#0.00"))
                PrintLine(FFile, "009 " & Format2(asiz(13), "#0.00"))

                ' qq and rr are the governing required sizes for the front and buttress sides.
                If asiz(9) > asiz(10) Then
                    qq = asiz(9)
                Else
                    qq = asiz(10)
                End If
                If asiz(12) > asiz(13) Then
                    rr = asiz(12)
                Else
                    rr = asiz(13)
                End If
                ' Exit For ends the search at the first entry above qq × 10. If none qualifies,
                ' TuriKei keeps its earlier value.
                For d = 1 To 31 ' dmax_IO - 1
                    If 吊筋径(d) > qq * 10 Then
                        TuriKei = 吊筋径(d)
                        Exit For
                    End If
                Next d
                ' The same search for the buttress side fills TuriKei2.
                For d = 1 To 31 ' dmax_IO - 1
                    If 吊筋径(d) > rr * 10 Then
                        TuriKei2 = 吊筋径(d)
                        Exit For
                    End If
                Next d
                ' Both required sizes are shown in frmTuri2. The values are read back from TuriKei
                ' and TuriKei2 after the modal dialog.
                frmTuri2.Lbl必要鉄筋径前壁側.Text = Format(qq, "0.00")
                frmTuri2.Lbl必要鉄筋径扶壁側.Text = Format(rr, "0.00")
                ' The print dialog is hidden and disposed before the modal dialog, as in the
                ' single-load path.
                frmPrnDlg.Hide()
                frmPrnDlg.Dispose()
                frmTuri2.ShowDialog(frmMain)
                asiz(11) = TuriKei
                asiz(14) = TuriKei2
                PrintLine(FFile, "006 " & Format2(asiz(11), "##0")) 'D13最大鉄筋径
                PrintLine(FFile, "010 " & Format2(asiz(14), "##0"))
                ' Fixed coordinates for the root symbols that match the LB_731A layout; moving
                ' rows in the form needs matching changes here.
                p(0).xy(875, 600)
                SymbolSqrt(pzkFlNo, p(0), 550, 320)
                p(0).xy(1675, 600)
                SymbolSqrt(pzkFlNo, p(0), 550, 320)
                p(0).xy(925, 2200)
                SymbolSqrt(pzkFlNo, p(0), 1150, 320)
                p(0).xy(2325, 2200)
                SymbolSqrt(pzkFlNo, p(0), 1150, 320)

                p(0).xy(925, 3400)
                SymbolSqrt(pzkFlNo, p(0), 1150, 320)
                p(0).xy(2325, 3400)
                SymbolSqrt(pzkFlNo, p(0), 1150, 320)

                ' Bracket symbols at fixed spots in the same figure.
                p(0).xy(775, 600)
                Symbolkakko(pzkFlNo, p(0), 1475, 300)
                p(0).xy(825, 2200)
                Symbolkakko(pzkFlNo, p(0), 2675, 300)
                p(0).xy(825, 3400)
                Symbolkakko(pzkFlNo, p(0), 2675, 300)
                FileClose(pzkFlNo)
                ' Front diameter in slot 0 and buttress diameter in slot 1.
                LBDraw_TuriD(0) = TuriKei
                LBDraw_TuriD(1) = TuriKei2
            Else
                ' Same structure, but the strengths are fydT and fvydT divided by Gb instead of
                ' ftl and fsl.
                If LB.K2007Sw = 0 Then
                    PrintLine(FFile, "$M1 必要鉄筋径")
                    PrintLine(FFile, "$0  LG_731A.PFM     LG_731A.PZK")
                    '最大鉄筋径
                    asiz(9) = Math.Sqrt(2 * asiz(8) * 1000 / (Zr.fydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    ' asiz(9) uses fydT and asiz(10) uses fvydT, both over Gb.
                    asiz(10) = Math.Sqrt(2 * asiz(8) * 1000 / (Zr.fvydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    If Marume_Sw = 1 Then
                        asiz(9) = funMarume(asiz(9), 10 ^ -2)
                        asiz(10) = funMarume(asiz(10), 10 ^ -2)
                    End If
                    PrintLine(FFile, "01  " & Format2(asiz(8), "##0.00"))
                    PrintLine(FFile, "02  " & Format2(Zr.fydT, "##0.0"))
                    PrintLine(FFile, "03  " & Format2(Zr.fvydT, "##0.0"))
                    PrintLine(FFile, "04  " & Format2(asiz(9), "#0.00"))
                    PrintLine(FFile, "05  " & Format2(asiz(10), "#0.00"))
                    '必要鉄筋径
                    '最大引張力に対する鉄筋径
                    asiz(12) = Math.Sqrt(2 * asiz(5) * 1000 / (Zr.fydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    asiz(13) = Math.Sqrt(2 * asiz(5) * 1000 / (Zr.fvydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    If Marume_Sw = 1 Then
                        asiz(12) = funMarume(asiz(12), 10 ^ -2)
                        asiz(13) = funMarume(asiz(13), 10 ^ -2)
                    End If
                    '吊筋径
                    '
                    PrintLine(FFile, "07  " & Format2(asiz(5), "##0.00"))
                    PrintLine(FFile, "08  " & Format2(asiz(12), "#0.00"))
                    PrintLine(FFile, "09  " & Format2(asiz(13), "#0.00"))
                    '
                    If asiz(9) > asiz(10) Then
                        qq = asiz(9)
                    Else
                        qq = asiz(10)
                    End If
                    ' The governing sizes are again the larger of each pair.
                    If asiz(12) > asiz(13) Then
                        rr = asiz(12)
                    Else
                        rr = asiz(13)
                    End If

                    ' The same first-greater-than searches for TuriKei and TuriKei2.
                    For d = 1 To 31 ' dmax_IO - 1
                        If 吊筋径(d) > qq * 10 Then
                            TuriKei = 吊筋径(d)
                            Exit For
                        End If
                    Next d
                    For d = 1 To 31 ' dmax_IO - 1
                        If 吊筋径(d) > rr * 10 Then
                            TuriKei2 = 吊筋径(d)
                            Exit For
                        End If
                    Next d
                    frmTuri2.Lbl必要鉄筋径前壁側.Text = Format(qq, "0.00")
                    frmTuri2.Lbl必要鉄筋径扶壁側.Text = Format(rr, "0.00")
                    frmPrnDlg.Hide()
                    frmPrnDlg.Dispose()
                    frmTuri2.ShowDialog(frmMain)
                    asiz(11) = TuriKei
                    asiz(14) = TuriKei2
                    PrintLine(FFile, "006 " & Format2(asiz(11), "##0")) 'D13最大鉄筋径
                    PrintLine(FFile, "010 " & Format2(asiz(14), "##0"))
                    '
                    PrintLine(FFile, "11  " & Format2(LB.mvar吊筋Gb, "0.0"))

                    ' Symbol positions are shifted slightly from the LB_731A set to match the
                    ' LG_731A layout.
                    pzkFlNo = CreatePzkFile("LG_731A.PZK", "吊筋の設計 必要鉄筋径", 46, 35)
                    p(0).xy(875, 600)
                    SymbolSqrt(pzkFlNo, p(0), 650, 320)
                    p(0).xy(1775, 600)
                    SymbolSqrt(pzkFlNo, p(0), 750, 320)
                    p(0).xy(925, 2200)
                    SymbolSqrt(pzkFlNo, p(0), 1250, 320)
                    p(0).xy(2425, 2200)
                    SymbolSqrt(pzkFlNo, p(0), 1250, 320)

                    p(0).xy(925, 3400)
                    SymbolSqrt(pzkFlNo, p(0), 1250, 320)
                    p(0).xy(2425, 3400)
                    SymbolSqrt(pzkFlNo, p(0), 1250, 320)

                    p(0).xy(775, 600)
                    Symbolkakko(pzkFlNo, p(0), 1775, 300)
                    p(0).xy(825, 2200)
                    Symbolkakko(pzkFlNo, p(0), 2875, 300)
                    p(0).xy(825, 3400)
                    Symbolkakko(pzkFlNo, p(0), 2875, 300)
                    '2C
                    p(0).xy(2880, 1380)
                    ' An extra root symbol is drawn at a fixed spot.
                    SymbolSqrt2(pzkFlNo, p(0), 80, 85)
                    '
                    FileClose(pzkFlNo)
                    LBDraw_TuriD(0) = TuriKei
                    LBDraw_TuriD(1) = TuriKei2
                Else
                    '2007終局
                    PrintLine(FFile, "$M1 必要鉄筋径")
                    ' The form choice follows 吊筋降伏強度Sw, as in the single-load capacity check.
                    If LB.吊筋降伏強度Sw = 0 Then
                        PrintLine(FFile, "$0  LG_731N1_2.PFM")
                    Else
                        PrintLine(FFile, "$0  LG_731N1.PFM")
                    End If
                    ' The square-root sizes are computed and partly printed. qq and rr start from
                    ' them, but the capacity loops below replace qq and rr when a table entry
                    ' passes.
                    asiz(9) = Math.Sqrt(2 * asiz(8) * 1000 / (Zr.fydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    asiz(10) = Math.Sqrt(2 * asiz(8) * 1000 / (Zr.fvydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    If Marume_Sw = 1 Then
                        asiz(9) = funMarume(asiz(9), 10 ^ -2)
                        asiz(10) = funMarume(asiz(10), 10 ^ -2)
                    End If
                    PrintLine(FFile, "03  " & Format2(Zr.fvydT, "##0.0"))
                    PrintLine(FFile, "04  " & Format2(asiz(9), "#0.00"))
                    PrintLine(FFile, "05  " & Format2(asiz(10), "#0.00"))
                    asiz(12) = Math.Sqrt(2 * asiz(5) * 1000 / (Zr.fydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    asiz(13) = Math.Sqrt(2 * asiz(5) * 1000 / (Zr.fvydT * 100 * 3.14 / LB.mvar吊筋Gb))
                    If Marume_Sw = 1 Then
                        asiz(12) = funMarume(asiz(12), 10 ^ -2)
                        asiz(13) = funMarume(asiz(13), 10 ^ -2)
                    End If

                    '吊筋径
                    '
                    PrintLine(FFile, "08  " & Format2(asiz(12), "#0.00"))
                    PrintLine(FFile, "09  " & Format2(asiz(13), "#0.00"))
                    '
                    If asiz(9) > asiz(10) Then
                        qq = asiz(9)
                    Else
                        qq = asiz(10)
                    End If
                    If asiz(12) > asiz(13) Then
                        rr = asiz(12)
                    Else
                        rr = asiz(13)
                    End If
                    '
                    ss = LB.mvar吊筋γf * asiz(8)
                    ' ss is the factored front-side force γf × asiz(8).
                    ss = funMarume(ss, 10 ^ -2)

                    ' The first diameter whose capacity uu covers γi × ss becomes qq, with ratio
                    ' ww. If none passes, qq keeps its square-root value.
                    For d = 1 To 31
                        If LB.吊筋降伏強度Sw = 0 Then
                            uu = 3.14 * 吊筋径(d) ^ 2 * Zr.fvydT / (2 * 1000 * LB.mvar吊筋Gb)
                        Else
                            uu = 3.14 * 吊筋径(d) ^ 2 * Zr.fydT / (2 * 1000 * LB.mvar吊筋Gb)
                        End If
                        uu = funMarume(uu, 10 ^ -2)
                        If LB.mvar吊筋γi * ss <= 1.0 * uu Then
                            qq = 吊筋径(d)
                            ww = LB.mvar吊筋γi * ss / uu
                            ww = funMarume(ww, 10 ^ -2)
                            Exit For
                        End If
                    Next d

                    ' tt is the factored buttress-side force γf × asiz(5); its loop fills rr, vv
                    ' and xx the same way.
                    tt = LB.mvar吊筋γf * asiz(5)
                    tt = funMarume(tt, 10 ^ -2)

                    For d = 1 To 31
                        If LB.吊筋降伏強度Sw = 0 Then
                            vv = 3.14 * 吊筋径(d) ^ 2 * Zr.fvydT / (2 * 1000 * LB.mvar吊筋Gb)
                        Else
                            vv = 3.14 * 吊筋径(d) ^ 2 * Zr.fydT / (2 * 1000 * LB.mvar吊筋Gb)
                        End If
                        vv = funMarume(vv, 10 ^ -2)
                        If LB.mvar吊筋γi * tt <= 1.0 * vv Then
                            rr = 吊筋径(d)
                            xx = LB.mvar吊筋γi * tt / vv
                            xx = funMarume(xx, 10 ^ -2)
                            Exit For
                        End If
                    Next d

                    ' Both sides' check results go to the dialog, whose labels show dashes.
                    TuriKei = qq
                    TuriKei2 = rr
                    frmTuri2.Lbl必要鉄筋径前壁側.Text = "-----"
                    frmTuri2.Lbl必要鉄筋径扶壁側.Text = "-----"
                    frmPrnDlg.Hide()
                    frmPrnDlg.Dispose()
                    frmTuri2.ShowDialog(frmMain)
                    asiz(11) = TuriKei
                    asiz(14) = TuriKei2
                    ' Front-wall block: force asiz(8), with uu and ww from the front loop.
                    PrintLine(FFile, "$0  LG_731N2.PFM")
                    PrintLine(FFile, "30  前壁側")
                    PrintLine(FFile, "01  " & Format2(asiz(8), "##0.00"))

                    If LB.吊筋降伏強度Sw = 0 Then
                        PrintLine(FFile, "02  " & Format2(Zr.fvydT, "##0.00"))
                    Else
                        PrintLine(FFile, "02  " & Format2(Zr.fydT, "##0.0"))
                    End If

                    PrintLine(FFile, "20  " & Format2(qq, "##0"))
                    PrintLine(FFile, "21  " & Format2(LB.mvar吊筋γf, "0.0"))
                    PrintLine(FFile, "22  " & Format2(ss, "##0.00"))
                    PrintLine(FFile, "23  " & Format2(LB.mvar吊筋Gb, "0.0"))
                    PrintLine(FFile, "24  " & Format2(uu, "##0.00"))
                    PrintLine(FFile, "25  " & Format2(ww, "#0.00"))

                    PrintLine(FFile, "006 " & Format2(asiz(11), "##0")) 'D13最大鉄筋径
                    PrintLine(FFile, "11  " & Format2(LB.mvar吊筋γi, "0.0"))

                    ' The same form is written again, labelled 扶壁側, with asiz(5), rr, tt, vv and
                    ' xx.
                    PrintLine(FFile, "$0  LG_731N2.PFM")
                    PrintLine(FFile, "30  扶壁側")
                    PrintLine(FFile, "01  " & Format2(asiz(5), "##0.00"))

                    If LB.吊筋降伏強度Sw = 0 Then
                        PrintLine(FFile, "02  " & Format2(Zr.fvydT, "##0.00"))
                    Else
                        PrintLine(FFile, "02  " & Format2(Zr.fydT, "##0.0"))
                    End If

                    PrintLine(FFile, "20  " & Format2(rr, "##0"))
                    PrintLine(FFile, "21  " & Format2(LB.mvar吊筋γf, "0.0"))
                    PrintLine(FFile, "22  " & Format2(tt, "##0.00"))
                    PrintLine(FFile, "23  " & Format2(LB.mvar吊筋Gb, "0.0"))
                    PrintLine(FFile, "24  " & Format2(vv, "##0.00"))
                    PrintLine(FFile, "25  " & Format2(xx, "#0.00"))
                    PrintLine(FFile, "006 " & Format2(asiz(14), "##0")) 'D13最大鉄筋径

                    FileClose(pzkFlNo)
                    LBDraw_TuriD(0) = TuriKei
                    LBDraw_TuriD(1) = TuriKei2
                End If
            End If
            '============================================================
            If LB.設計手法 = 0 Then
                ' Embedment for the split path with allowable stresses, one length per side.
                PrintLine(FFile, "$M1 必要埋込長")
                PrintLine(FFile, "$0  LB_732A.PFM")
                ' Only the t ratio is rounded at 0.001 here; the stress is applied on the next
                ' line.
                asiz(15) = LB.mvar吊筋t / (1.203 + 0.7 * LB.mvar吊筋t - 0.000195 * LB.mvar吊筋t * LB.mvar吊筋t)
                If Marume_Sw = 1 Then asiz(15) = funMarume(asiz(15), 10 ^ -3)
                ' Bond value fbal/30 × ratio × 1.5.
                asiz(16) = LB.許容応力度(enm許容応力度.fbal) / 30 * asiz(15) * 1.5
                If Marume_Sw = 1 Then asiz(16) = funMarume(asiz(16), 10 ^ -2)

                PrintLine(FFile, "001 " & Format2(LB.mvar吊筋t, "#0"))
                PrintLine(FFile, "002 " & Format(asiz(15), "0.000"))
                PrintLine(FFile, "003 " & Format(LB.許容応力度(enm許容応力度.fbal) / 30, "0.0"))
                PrintLine(FFile, "004 " & Format2(asiz(16), "#0.00"))
                '応力度と引張鉄筋比から長期許容付着応力度
                '鉄筋1本あたりの周長（mm)
                '必要埋込長
                '長期許容付着力(kN)

                If asiz(11) * asiz(16) <> 0 Then
                    ' Front length from asiz(7) and the front diameter asiz(11). A zero diameter
                    ' or bond gives 0.
                    asiz(17) = asiz(7) * 1000 / (6.28 * asiz(11) / 10 * asiz(16) * 100 * 1.5)
                Else
                    asiz(17) = 0
                End If
                If Marume_Sw = 1 Then asiz(17) = funMarume(asiz(17), 10 ^ -1)

                ' Rounded up to a multiple of 5.
                asiz(18) = -Int(-asiz(17) / 5) * 5

                ' Buttress length from asiz(6) and asiz(14), with the same guard and rounding.
                If asiz(14) * asiz(16) <> 0 Then
                    asiz(19) = asiz(6) * 1000 / (6.28 * asiz(14) / 10 * asiz(16) * 100 * 1.5)
                Else
                    asiz(19) = 0
                End If
                If Marume_Sw = 1 Then asiz(19) = funMarume(asiz(19), 10 ^ -1)

                asiz(20) = -Int(-asiz(19) / 5) * 5

                PrintLine(FFile, "005 " & Format2(asiz(7), "##0.00"))
                PrintLine(FFile, "006 " & Format2(asiz(11) / 10, "#0.0"))

                PrintLine(FFile, "007 " & Format2(asiz(17), "##0.0")) '必要埋込長
                PrintLine(FFile, "008 " & Format2(asiz(18), "##0"))
                PrintLine(FFile, "009 " & Format2(asiz(6), "##0.00"))

                PrintLine(FFile, "010 " & Format2(asiz(14) / 10, "#0.0"))

                PrintLine(FFile, "011 " & Format2(asiz(19), "##0.0"))
                PrintLine(FFile, "012 " & Format2(asiz(20), "##0"))
                PrintLine(FFile, "015 x" & Format2(LB.mvar吊筋t, "#0"))

                ' Slot 0 takes the front length and slot 1 the buttress length.
                LBDraw_TuriL(0) = asiz(18)
                LBDraw_TuriL(1) = asiz(20)
            Else
                ' Same siya selection as in the single-load path.
                If LB.mvar吊筋Gc = 0 Then
                    siya = LB.GmC(0, 0)
                ElseIf LB.mvar吊筋Gc = 1 Then
                    siya = LB.GmC(1, 0)
                Else
                    siya = LB.GmC(0, 1)
                End If
                ' K2007Sw 0 uses the Fck-based bond with Alf in the divisor.
                If LB.K2007Sw = 0 Then
                    PrintLine(FFile, "$M1 必要埋込長")
                    PrintLine(FFile, "$0  LG_732A.PFM")
                    asiz(15) = LB.mvar吊筋t / (1.203 + 0.7 * LB.mvar吊筋t - 0.000195 * LB.mvar吊筋t * LB.mvar吊筋t) * LB.Fck
                    If Marume_Sw = 1 Then asiz(15) = funMarume(asiz(15), 10 ^ -1)
                    asiz(16) = 0.28 * asiz(15) ^ (2 / 3) * 0.4 / siya
                    If Marume_Sw = 1 Then asiz(16) = funMarume(asiz(16), 10 ^ -2)
                    PrintLine(FFile, "01  " & Format2(LB.mvar吊筋t, "#0"))
                    PrintLine(FFile, "02  " & Format(asiz(15), "#0.0"))
                    PrintLine(FFile, "03  " & Format(LB.Fck, "0.0"))
                    PrintLine(FFile, "04  " & ValToStr(asiz(16), "0.00", 4))

                    ' The same zero guard as the allowable-stress branch, now with Alf.
                    If asiz(11) * asiz(16) <> 0 Then
                        asiz(17) = asiz(7) * 1000 / (6.28 * asiz(11) / 10 * asiz(16) * 100 * 1.5 * LB.mvar吊筋Alf)
                    Else
                        asiz(17) = 0
                    End If
                    If Marume_Sw = 1 Then asiz(17) = funMarume(asiz(17), 10 ^ -1)
                    ' Rounded up to a multiple of 5.
                    asiz(18) = -Int(-asiz(17) / 5) * 5

                    ' Buttress length from asiz(6) and asiz(14).
                    If asiz(14) * asiz(16) <> 0 Then
                        asiz(19) = asiz(6) * 1000 / (6.28 * asiz(14) / 10 * asiz(16) * 100 * 1.5 * LB.mvar吊筋Alf)
                    Else
                        asiz(19) = 0
                    End If
                    If Marume_Sw = 1 Then asiz(19) = funMarume(asiz(19), 10 ^ -1)
                    asiz(20) = -Int(-asiz(19) / 5) * 5
                    '
                    PrintLine(FFile, "005 " & Format2(asiz(7), "##0.00"))
                    PrintLine(FFile, "006 " & Format2(asiz(11) / 10, "#0.0"))
                    PrintLine(FFile, "007 " & Format2(asiz(17), "##0.0")) '必要埋込長
                    PrintLine(FFile, "008 " & Format2(asiz(18), "##0"))

                    PrintLine(FFile, "009 " & Format2(asiz(6), "##0.00"))
                    PrintLine(FFile, "010 " & Format2(asiz(14) / 10, "#0.0"))
                    PrintLine(FFile, "011 " & Format2(asiz(19), "##0.0"))
                    PrintLine(FFile, "012 " & Format2(asiz(20), "##0"))

                    PrintLine(FFile, "013 " & Format2(LB.mvar吊筋Alf, "0.0"))
                    PrintLine(FFile, "015 x" & Format2(LB.mvar吊筋t, "#0"))

                    PrintLine(FFile, "20  " & Format(siya, "0.00"))

                    ' Front length in slot 0 and buttress length in slot 1.
                    LBDraw_TuriL(0) = asiz(18)
                    LBDraw_TuriL(1) = asiz(20)
                Else
                    '2007終局

                    PrintLine(FFile, "$M1 必要埋込長")
                    PrintLine(FFile, "$0  LG_732N1.PFM")

                    ' The factor and bond are recomputed here, even though the single-load branch
                    ' also computes them.
                    asiz(15) = LB.mvar吊筋t / (1.203 + 0.7 * LB.mvar吊筋t - 0.000195 * LB.mvar吊筋t * LB.mvar吊筋t) * LB.Fck
                    If Marume_Sw = 1 Then asiz(15) = funMarume(asiz(15), 10 ^ -1)

                    asiz(16) = 0.28 * asiz(15) ^ (2 / 3) * 0.4 / siya
                    If Marume_Sw = 1 Then asiz(16) = funMarume(asiz(16), 10 ^ -2)
                    PrintLine(FFile, "01  " & Format2(LB.mvar吊筋t, "#0"))
                    PrintLine(FFile, "02  " & Format(asiz(15), "#0.0"))

                    PrintLine(FFile, "03  " & Format(LB.Fck, "0.0"))
                    PrintLine(FFile, "04  " & ValToStr(asiz(16), "0.00", 4))
                    PrintLine(FFile, "20  " & Format(siya, "0.00"))
                    PrintLine(FFile, "015 x" & Format2(LB.mvar吊筋t, "#0"))
                    ' yy is the factored front load γf × asiz(7).
                    yy = LB.mvar吊筋γf * asiz(7)
                    yy = funMarume(yy, 10 ^ -2)

                    ' Same length formula as the single-load path, with the diameter taken as is.
                    lreq = LB.mvar吊筋γi * yy * 1000 * LB.mvar吊筋Gb / (6.28 * asiz(11) * asiz(16) * 1.5 * LB.mvar吊筋Alf)
                    asiz(17) = lreq
                    asiz(17) = funMarume(asiz(17), 10 ^ 0)

                    ' Rounded up to a multiple of 50.
                    asiz(18) = -Int(-asiz(17) / 50) * 50

                    ' Capacity at the rounded length and its ratio, as in the single-load path.
                    bb1 = 6.28 * asiz(11) * asiz(16) * 1.5 * LB.mvar吊筋Alf * asiz(18) / (10 ^ 3 * LB.mvar吊筋Gb)
                    bb1 = funMarume(bb1, 10 ^ -2)
                    cc1 = LB.mvar吊筋γi * yy / bb1
                    cc1 = funMarume(cc1, 10 ^ -2)

                    PrintLine(FFile, "$0  LG_732N2.PFM")

                    PrintLine(FFile, "30  前壁側")
                    PrintLine(FFile, "20  " & Format2(asiz(17), "###0"))
                    PrintLine(FFile, "21  " & Format2(LB.mvar吊筋γf, "0.0"))
                    PrintLine(FFile, "01  " & Format2(asiz(7), "##0.00"))
                    PrintLine(FFile, "22  " & Format2(yy, "##0.00"))

                    PrintLine(FFile, "006 " & Format2(asiz(11), "##0")) 'D13最大鉄筋径
                    PrintLine(FFile, "23  " & Format2(LB.mvar吊筋Gb, "0.0"))

                    PrintLine(FFile, "04  " & ValToStr(asiz(16), "0.00", 4))

                    PrintLine(FFile, "013 " & Format2(LB.mvar吊筋Alf, "0.0"))
                    PrintLine(FFile, "24  " & Format2(bb1, "##0.00"))
                    PrintLine(FFile, "11  " & Format2(LB.mvar吊筋γi, "0.0"))
                    PrintLine(FFile, "25  " & Format2(cc1, "#0.00"))
                    PrintLine(FFile, "008 " & Format2(asiz(18), "###0"))

                    ' zz is the factored buttress load γf × asiz(6).
                    zz = LB.mvar吊筋γf * asiz(6)
                    zz = funMarume(zz, 10 ^ -2)
                    ' The buttress length is rounded before it is stored, whereas the front-side
                    ' value was stored and then rounded; the result is the same.
                    lreq = LB.mvar吊筋γi * zz * 1000 * LB.mvar吊筋Gb / (6.28 * asiz(14) * asiz(16) * 1.5 * LB.mvar吊筋Alf)
                    lreq = funMarume(lreq, 10 ^ 0)

                    ' Rounded up to a multiple of 50, then checked with bb2 and cc2.
                    asiz(19) = lreq
                    asiz(20) = -Int(-asiz(19) / 50) * 50
                    bb2 = 6.28 * asiz(14) * asiz(16) * 1.5 * LB.mvar吊筋Alf * asiz(20) / (10 ^ 3 * LB.mvar吊筋Gb)
                    bb2 = funMarume(bb2, 10 ^ -2)
                    cc2 = LB.mvar吊筋γi * zz / bb2
                    cc2 = funMarume(cc2, 10 ^ -2)

                    PrintLine(FFile, "$0  LG_732N2.PFM")
                    PrintLine(FFile, "30  扶壁側")
                    PrintLine(FFile, "20  " & Format2(asiz(19), "###0"))
                    PrintLine(FFile, "21  " & Format2(LB.mvar吊筋γf, "0.0"))
                    PrintLine(FFile, "01  " & Format2(asiz(6), "##0.00"))
                    PrintLine(FFile, "22  " & Format2(zz, "##0.00"))
                    PrintLine(FFile, "006 " & Format2(asiz(14), "##0")) 'D13最大鉄筋径
                    PrintLine(FFile, "23  " & Format2(LB.mvar吊筋Gb, "0.0"))
                    PrintLine(FFile, "04  " & ValToStr(asiz(16), "0.00", 4))
                    PrintLine(FFile, "013 " & Format2(LB.mvar吊筋Alf, "0.0"))
                    PrintLine(FFile, "24  " & Format2(bb2, "##0.00"))
                    PrintLine(FFile, "11  " & Format2(LB.mvar吊筋γi, "0.0"))
                    PrintLine(FFile, "25  " & Format2(cc2, "#0.00"))
                    PrintLine(FFile, "008 " & Format2(asiz(20), "###0"))
                    ' Front length in slot 0 and buttress length in slot 1.
                    LBDraw_TuriL(0) = asiz(18)
                    LBDraw_TuriL(1) = asiz(20)
                End If
            End If
        End If
        ' Only the report handle is closed here; each figure handle is closed inside its own
        ' branch.
        FileClose(FFile)
    End Sub

End Module
