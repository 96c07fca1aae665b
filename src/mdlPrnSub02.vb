''' <summary>
''' Writes the front-wall (前壁) design part of a report as a plain-text script. Print02 writes
''' PRINT02.PDT, with allowable stresses (許容応力度). Print02G writes PRINT02G.PDT, with ultimate (終局)
''' and serviceability (使用) limit states. Both follow the same order: design loads for the ordinary
''' case and, when 検討パターン is not 0, a second case; then member forces; then section checks for each
''' studied wall section, indexed 0 to 3. Values are read from LB, and in Print02G also from Kja and
''' Zr. Each "$" line names a .PFM template, sometimes with a .PZK figure built right there through
''' CreatePzkFile, and the numbered lines after it fill that template's fields.
''' </summary>
Module mdlPrnSub02
    ''' <summary>
    ''' Builds PRINT02.PDT in a fixed order: design loads per case, then a per-section comparison of
    ''' the two cases when a second case exists, then the moment and shear table, then stress tables
    ''' for the land side and, when NFhk is 1, the sea side. P and PH are scratch slots reused for
    ''' unrelated values in each block, and k, j and HW are reused too, so a value read from them is
    ''' only valid inside the block that just set it.
    ''' </summary>
    Sub Print02()
        Dim i, first As Integer
        Dim kk As New CPoint
        Dim j, k, n As Integer
        Dim rb As New CRect
        Dim s As String
        Dim GH1, GH2, GH3, PE, HW As Double
        Dim P(5) As Double
        Dim PH(5) As Double
        Dim PW As Double
        Dim LT As LEnum.enm荷重
        Dim dum(2) As Double

        ' FreeFile returns an unused file number, held in i for the whole routine, while first is
        ' reused for each figure file. OpenMode.Output creates the file or truncates an existing
        ' one, so each run rewrites the report from the start.
        i = FreeFile()
        FileOpen(i, APPPATH & "\Print\PRINT02.PDT", OpenMode.Output)
        PrintLine(i, "前壁の設計")
        ' The header line is built by DateTimeforPrn2 from the data file name with its folder and
        ' extension removed, e.g. a path ending in sample.dat passes "sample".
        PrintLine(i, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        PrintLine(i, "$M0 前壁の設計")
        PrintLine(i, "$1  1行.pfm")
        PrintLine(i, "$M1 設計荷重")
        PrintLine(i, "$0  1行.pfm")
        ' Pattern 0 makes one pass (k = 0, ordinary case). Patterns 1 and 2 add a second pass, k =
        ' 1, labelled as seismic (地震時) for pattern 1 and as backwash (引き波時) for pattern 2.
        For k = 0 To If(LB.検討パターン = 0, 0, 1)
            If k = 0 Then
                PrintLine(i, "$0  LB_202.PFM      LB_202A.PZK")
                ' Each pass opens its own figure file, whose name matches the .PZK named on the
                ' template line just written. It is closed after FrontLoad, before the next pass
                ' reassigns first.
                first = CreatePzkFile("LB_202a.pzk", "前壁の設計 設計荷重 常時", 45, 18)
                PrintLine(i, "001 ａ）常時")
                kk.y = 300
            ElseIf k = 1 Then
                PrintLine(i, "$1  LB_202.PFM      LB_202B.PZK")
                first = CreatePzkFile("LB_202b.pzk", "前壁の設計 設計荷重 地震時", 45, 18)
                PrintLine(i, "001 " & If(LB.検討パターン <> 2, "ｂ）地震時", "ｂ）引き波時"))
                kk.y = 300
            End If

            ' LT is the load type for this pass, index 0 on the ordinary pass and 1 on the second.
            ' Every elevation and earth-pressure lookup below in this pass is keyed by it.
            LT = LB.Target荷重(If(k = 0, 0, 1))
            kk.x = 200
            ' Elevations are made relative to 据付高, e.g. a top elevation of 5.0 with 据付高 at -3.0
            ' gives GH1 = 8.0. GH1, GH2 and the 全奥行 dimension set the rectangle that BlockSide
            ' draws.
            GH1 = LB.標高Max(LT, 0) - LB.据付高
            With LB
                GH3 = .形状標高(LEnum.enm標高.ehk天端高) - .据付高
                GH2 = .標高Min(LT)
                GH2 = GH2 - .据付高
                rb.F(0, GH1, .寸法(LEnum.enm寸法.esz全奥行), GH2)
                Call BlockSide(first, kk, 1400, 1400, rb, LEnum.enm調整種類.eat右下, mdl構造体LB.enmDrawFlag.ec基礎_設計荷重_一般図_前壁_要素名_荷重)
                kk.x = 2200
                ' The peak value drawn beside the section depends on 検討パターン, not on k. Each
                ' pattern writes its own PH slot (pattern 0 → PH(1), 1 → PH(2), 2 → PH(3)), so
                ' PH(.検討パターン + 1) below picks the slot just set. Both passes of a two-pass run
                ' therefore draw with the same value.
                Select Case .検討パターン
                    Case 0
                        ' 常時
                        '但し、上載荷重は、その他の項目で別計算する為、ここでは、無視する
                        PH(1) = .荷重土圧Max(LEnum.enm荷重.ekj常時) + .荷重残留水圧Max()
                    Case 1
                        ' 地震時
                        '但し、上載荷重は、その他の項目で別計算する為、ここでは、無視する
                        PH(2) = .荷重土圧Max(LEnum.enm荷重.ekj地震時) + .荷重残留水圧Max()
                        ' With DsSw = 1, the PW left after the DousuiK call at 据付高 is added to the
                        ' seismic peak. HW is passed in as well, and it is assigned again in the
                        ' section loops before any later use.
                        If .DsSw = 1 Then
                            .DousuiK(.据付高, HW, PW)
                            PH(2) = PH(2) + PW
                        Else
                        End If
                    Case 2
                        ' 引き波時
                        If .残留水圧考慮 = False Then
                            PH(3) = .荷重土圧Max(LEnum.enm荷重.ekj引波時) + .荷重引波圧Max()
                        Else
                            PH(3) = .荷重土圧Max(LEnum.enm荷重.ekj引波時) + .荷重残留水圧Max() + .荷重引波圧Max()
                        End If
                End Select
                rb.F(0, GH1, PH(.検討パターン + 1), GH2)
                ' FrontLoad draws at kk.x = 2200, beside the section drawn at kk.x = 200, using
                ' the ordinary or extraordinary load number for this pass. The figure file is
                ' closed straight after, which completes the .PZK named at the start of the pass.
                If k = 0 Then
                    Call FrontLoad(first, kk, 1400, 1400, rb, LEnum.enm荷重番号.eno常時, 0)
                ElseIf k = 1 Then
                    Call FrontLoad(first, kk, 1400, 1400, rb, LEnum.enm荷重番号.eno非常時, 0)
                End If
                FileClose(first)

                PrintLine(i, "$0  LB_203.PFM")

                '前壁を検討対象にしてる時
                For n = 0 To 3

                    ' A section whose 検討前壁 entry is exactly 0.0000000001 is skipped, here and in
                    ' every section loop of both routines, so only studied sections produce rows.
                    If .検討前壁(n) <> 0.0000000001 Then
                        PrintLine(i, "$0  LB_204.PFM")
                        ' Right$(CStr(n + 1), 1) turns the 0-based index into the label digit, so
                        ' n = 0 prints ＰE1 and n = 3 prints ＰE4.
                        PrintLine(i, "001 ＰE" & Right$(CStr(n + 1), 1) & "＝")
                        ' The layer count comes from index 0 on the ordinary pass and from 検討パターン
                        ' on the second pass. Layer j reads 土圧標高(j) and 土圧標高(j + 1), so one more
                        ' elevation must exist than the count of layers.
                        For j = 0 To (.土圧荷重層数(If(k = 1, .検討パターン, 0)) - 1)
                            GH1 = .土圧標高(j, LT)
                            GH2 = .土圧標高(j + 1, LT)
                            HW = .comp検討前壁(n, mdltypedef.enm検討前壁.ekf標高)
                            If GH1 >= HW AndAlso HW > GH2 Then
                                P(0) = .荷重土圧2(GH1, LT)
                                ' The bottom pressure is read 0.0001 above GH2, inside the layer,
                                ' not at the elevation the layer shares with the one below it.
                                PH(0) = .荷重土圧2(GH2 + 0.0001, LT)
                                PrintLine(i, "002 " & Format2(GH1 - GH2, .fmt寸法))
                                PrintLine(i, "003 " & Format2(PH(0), .fmt荷重))
                                PrintLine(i, "004 " & Format2(P(0), .fmt荷重))
                                ' Fields 005 to 007 add the depth GH1 − HW from the layer top down
                                ' to the section and the pressure at HW itself, next to the
                                ' layer's top pressure.
                                PrintLine(i, "005 " & Format2(GH1 - HW, .fmt寸法))
                                PrintLine(i, "006 " & Format2(P(0), .fmt荷重))
                                PrintLine(i, "007 " & Format2(.荷重土圧2(HW, LT), .fmt荷重))
                            End If
                        Next j
                    End If
                Next n


                ' Dynamic water rows (動水圧) appear only on the seismic pass of pattern 1 with DsSw
                ' = 1. The same three-part test picks LB_205D and LB_206D further down, so the two
                ' tests must change together or the headings and rows will not match.
                If LB.検討パターン = 1 AndAlso k = 1 AndAlso .DsSw = 1 Then
                    PrintLine(i, "$0  LB_205E.PFM")
                    '前壁を検討対象にしてる時
                    For n = 0 To 3
                        If .検討前壁(n) <> 0.0000000001 Then
                            PrintLine(i, "$0  LB_206E.PFM        LB_206E.PZK")
                            ' Mid$ over "12345" with start n + 1 gives the same digit as n + 1 for
                            ' n from 0 to 3, e.g. n = 2 gives "3".
                            PrintLine(i, "001 Ｐdw" & Mid$("12345", n + 1, 1))
                            PrintLine(i, "002 " & Format$(.DsKh, "0.00"))
                            PrintLine(i, "003 " & Format2(.単重(2), "#0.00"))
                            PrintLine(i, "004 " & Format2(.DsHH, "#0.000"))
                            PrintLine(i, "005 " & Format2(.comp検討前壁(n, mdltypedef.enm検討前壁.ekf動水圧y), "#0.000"))
                            PrintLine(i, "006 " & Format2(.comp検討前壁(n, mdltypedef.enm検討前壁.ekf動水圧強度), "##0.000"))
                        End If
                    Next n
                    ' The formula figure is built once, after all section rows. Every section's
                    ' template line names the same LB_206E.PZK, so all rows refer to this one
                    ' figure.
                    first = CreatePzkFile("LB_206E.PZK", "動水圧算定式", 45, 2)
                    kk.x = 1900
                    kk.y = 200
                    Call SymbolSqrt(first, kk, 850, 110)
                    FileClose(first)
                End If

                ' Three layouts that exclude each other, for the combined pressure: earth plus
                ' residual water (every ordinary pass, and the second pass of patterns 0 and 1);
                ' earth plus backwash without residual water; and earth plus backwash plus
                ' residual water. The last two can only be reached on the second pass of pattern
                ' 2.
                If LB.検討パターン <> 2 OrElse k = 0 Then
                    If LB.検討パターン = 1 AndAlso k = 1 AndAlso .DsSw = 1 Then
                        PrintLine(i, "$0  LB_205D.PFM")
                    Else
                        PrintLine(i, "$0  LB_205A.PFM")
                    End If
                    '前壁を検討対象にしてる時
                    For n = 0 To 3
                        If .検討前壁(n) <> 0.0000000001 Then
                            HW = .comp検討前壁(n, mdltypedef.enm検討前壁.ekf標高)
                            P(0) = .荷重土圧2(HW, LT)
                            P(1) = .荷重残留水圧2(HW, LT)
                            ' P(2) is the stored combined value for this pass (合成常時 or 合成非常時),
                            ' read back from comp検討前壁 and not summed from P(0) and P(1) here. The
                            ' case comparison further down reads the same two entries.
                            P(2) = .comp検討前壁(n, If(k = 0, mdltypedef.enm検討前壁.ekf合成常時, mdltypedef.enm検討前壁.ekf合成非常時))

                            ' DousuiK is called for every section, whichever template follows.
                            ' P(3) after the call is printed as field 008 in both the D and A
                            ' layouts.
                            .DousuiK(HW, P(4), P(3))

                            If LB.検討パターン = 1 AndAlso k = 1 AndAlso .DsSw = 1 Then
                                PrintLine(i, "$0  LB_206D.PFM")
                            Else
                                PrintLine(i, "$0  LB_206A.PFM")
                            End If
                            ' MaruNum(n + 1) gives the section label. The ＰE, Ｐω and Ｐdw labels
                            ' use the plain digit taken from "12345".
                            PrintLine(i, "001 Ｐ" & MaruNum(n + 1))
                            PrintLine(i, "002 ＰE" & Mid("12345", n + 1, 1))
                            PrintLine(i, "003 Ｐω" & Mid("12345", n + 1, 1))
                            PrintLine(i, "004 " & Format2(P(0), .fmt荷重))
                            PrintLine(i, "005 " & Format2(P(1), .fmt荷重))
                            PrintLine(i, "006 " & Format2(P(2), .fmt荷重))
                            PrintLine(i, "007 Ｐdw" & Mid("12345", n + 1, 1))
                            PrintLine(i, "008 " & Format2(P(3), "##0.000"))
                        End If
                    Next n
                ElseIf Not LB.残留水圧考慮 Then
                    PrintLine(i, "$0  LB_205b.PFM")
                    '前壁を検討対象にしてる時
                    For n = 0 To 3
                        If .検討前壁(n) <> 0.0000000001 Then
                            HW = .comp検討前壁(n, mdltypedef.enm検討前壁.ekf標高)
                            P(0) = .荷重土圧2(HW, LT)
                            ' In this layout P(1) holds the backwash pressure at HW instead of the
                            ' residual water pressure, so field 005 stands for a different term in
                            ' LB_206b than in LB_206A.
                            P(1) = .荷重引波圧2(HW)
                            P(2) = .comp検討前壁(n, If(k = 0, mdltypedef.enm検討前壁.ekf合成常時, mdltypedef.enm検討前壁.ekf合成非常時))
                            PrintLine(i, "$0  LB_206b.PFM")
                            PrintLine(i, "001 Ｐ" & MaruNum(n + 1))
                            PrintLine(i, "002 ＰE" & Mid("12345", n + 1, 1))
                            PrintLine(i, "003 Ｐω" & Mid("12345", n + 1, 1))
                            PrintLine(i, "004 " & Format2(P(0), .fmt荷重))
                            PrintLine(i, "005 " & Format2(P(1), .fmt荷重))
                            PrintLine(i, "006 " & Format2(P(2), .fmt荷重))
                        End If
                    Next n
                Else
                    PrintLine(i, "$0  LB_205c.PFM")
                    '前壁を検討対象にしてる時
                    For n = 0 To 3
                        If .検討前壁(n) <> 0.0000000001 Then
                            HW = .comp検討前壁(n, mdltypedef.enm検討前壁.ekf標高)
                            P(0) = .荷重土圧2(HW, LT)
                            P(1) = .荷重引波圧2(HW)
                            ' When both terms apply, the residual water value is held in P(4). The
                            ' field order becomes earth (002), residual (003), backwash (004),
                            ' combined (005).
                            P(4) = .荷重残留水圧2(HW, LT)
                            P(2) = .comp検討前壁(n, If(k = 0, mdltypedef.enm検討前壁.ekf合成常時, mdltypedef.enm検討前壁.ekf合成非常時))
                            PrintLine(i, "$0  LB_206c.PFM")
                            PrintLine(i, "001 Ｐ" & MaruNum(n + 1))
                            PrintLine(i, "002 " & Format2(P(0), .fmt荷重))
                            PrintLine(i, "003 " & Format2(P(4), .fmt荷重))
                            PrintLine(i, "004 " & Format2(P(1), .fmt荷重))
                            PrintLine(i, "005 " & Format2(P(2), .fmt荷重))
                        End If
                    Next n
                End If

                ' For the inclined (傾斜型) wall shape, an extra table shows, for each section, the
                ' uncorrected combined pressure, the 前壁傾斜角2 angle and the corrected combined
                ' pressure.
                If .形状種類 = mdl構造体LB.LB_Para.enm形状.ek形状_傾斜型 Then
                    ' 0015 Ｐ'1＝　171.182   ΘA'1＝　  0.277     ΘA1＝　  0.277
                    PrintLine(i, "$0  LB_207.PFM")
                    For n = 0 To 3
                        If .検討前壁(n) <> 0.0000000001 Then
                            HW = .comp検討前壁(n, mdltypedef.enm検討前壁.ekf標高)
                            P(0) = .comp検討前壁(n, If(k = 0, mdltypedef.enm検討前壁.ekf合成常時未補正, mdltypedef.enm検討前壁.ekf合成非常時未補正))
                            ' Multiplying by 180/π turns radians into degrees, e.g. 0.5 rad prints
                            ' as 28.648 with the "#0.000" pattern.
                            dum(0) = .寸法2(LEnum.enm寸法2.est前壁傾斜角2) * 180.0# / Math.PI
                            dum(1) = .寸法2(LEnum.enm寸法2.est前壁傾斜角) * 180.0# / Math.PI
                            P(1) = .comp検討前壁(n, If(k = 0, mdltypedef.enm検討前壁.ekf合成常時, mdltypedef.enm検討前壁.ekf合成非常時))
                            PrintLine(i, "$0  LB_208.PFM")
                            PrintLine(i, "001 Ｐ" & MaruNum(n + 1))
                            PrintLine(i, "002 " & Format2(P(0), .fmt荷重))
                            PrintLine(i, "003 " & Format2(dum(0), "#0.000"))
                            PrintLine(i, "004 " & Format2(P(1), .fmt荷重))
                        End If
                    Next n
                End If
            End With
        Next

        ' The two cases are compared per section only when a second case exists. Pattern 2 uses
        ' the LB_213 and LB_214 templates; pattern 1 uses LB_210 and LB_211.
        If LB.検討パターン > 0 Then
            If LB.検討パターン = 2 Then
                PrintLine(i, "$1  LB_213.PFM")
            Else
                PrintLine(i, "$1  LB_210.PFM")
            End If

            For n = 0 To 3
                '前壁を検討対象にしてる時
                If LB.検討前壁(n) <> 0.0000000001 Then
                    P(0) = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf合成常時)
                    P(1) = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf合成非常時)
                    ' The extraordinary value is reduced before the comparison: divided by 1.5 for
                    ' pattern 1 (45.0 → 30.0) and kept as is for pattern 2. P(3) is the value that
                    ' both Judgment and field 005 receive.
                    If LB.検討パターン = 2 Then
                        P(3) = P(1)
                    Else
                        P(3) = P(1) / 1.5#
                    End If
                    ' With Marume_Sw = 1 the reduced value goes through Marume.funMarume first, so
                    ' the judgment and the printed figure rest on the same number.
                    If Marume_Sw = 1 Then
                        P(3) = Marume.funMarume(P(3), 0.001, 0)
                    End If
                    If LB.検討パターン = 2 Then
                        PrintLine(i, "$0  LB_214.PFM")
                    Else
                        PrintLine(i, "$0  LB_211.PFM")
                    End If
                    ' Mid$ over the circled digits takes one character per section, e.g. n = 2
                    ' gives ③.
                    PrintLine(i, "001 断面" & Mid$("①②③④⑤", n + 1, 1))
                    PrintLine(i, "002 " & Format2(P(0), LB.fmt荷重))
                    ' Judgment gets the ordinary combined value and the reduced extraordinary
                    ' value. The string it returns is printed as field 003 without change.
                    PrintLine(i, "003 " & Judgment(P(0), P(3)))
                    PrintLine(i, "004 " & Format2(P(1), LB.fmt荷重))
                    PrintLine(i, "005 " & Format2(P(3), LB.fmt荷重))
                End If
            Next n
            ' Template choice for the moment and shear heading: NFhk = 0 gives LB_215. Otherwise
            ' 扶壁二枚単純ばりSw = 1 gives LB_215C and any other value LB_215B. All three name LB_215.PZK,
            ' built just below.
            PrintLine(i, "$0  LB_212.PFM")
            PrintLine(i, "$0  2行.pfm")
            PrintLine(i, "$M1 曲げモーメント及びせん断力")
            If LB.NFhk = 0 Then
                PrintLine(i, "$0  LB_215.PFM      LB_215.PZK")
            Else
                If LB.扶壁二枚単純ばりSw <> 1 Then
                    PrintLine(i, "$0  LB_215B.PFM     LB_215.PZK")
                Else
                    PrintLine(i, "$0  LB_215C.PFM     LB_215.PZK")
                End If
            End If
        Else
            ' Without a second case there is no comparison block before this heading. Here the
            ' plain LB_215 line uses "$1" where the branch above uses "$0".
            PrintLine(i, "$0  2行.pfm")
            PrintLine(i, "$M1 曲げモーメント及びせん断力")
            If LB.NFhk = 0 Then
                PrintLine(i, "$1  LB_215.PFM      LB_215.PZK")
            Else
                If LB.扶壁二枚単純ばりSw <> 1 Then
                    PrintLine(i, "$0  LB_215B.PFM     LB_215.PZK")
                Else
                    PrintLine(i, "$0  LB_215C.PFM     LB_215.PZK")
                End If
            End If
        End If
        ' One figure serves all three LB_215 template variants, so figureF21 draws it whatever
        ' NFhk is.
        first = CreatePzkFile("LB_215.pzk", "前壁の設計 曲げモーメント及びせん断図", 40, 18)
        kk.x = 200
        kk.y = 200
        rb.F(0, 1000, 1000, 0)
        Call figureF21(first, kk, 1200, 1200, rb)
        FileClose(first)

        ' Moment and shear table. With NFhk = 0 each studied section gets load, length, moment and
        ' shear. Otherwise the overhang length (張出長) and buttress spacing (扶壁間隔) take the place of
        ' the length, and the sea-side moment and shear follow. In both branches the rows sit
        ' between a "$H name" line and a bare "$H" line.
        If LB.NFhk = 0 Then
            PrintLine(i, "$0  LB_220.PFM")
            PrintLine(i, "$H  LB_220.PFM")
            For n = 0 To 3
                '前壁を検討対象にしてる時
                If LB.検討前壁(n) <> 0.0000000001 Then
                    PrintLine(i, "$0  LB_221.PFM")
                    PrintLine(i, "001 断面" & Mid$("①②③④⑤", n + 1, 1))
                    PrintLine(i, "002 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf荷重), LB.fmt荷重))
                    PrintLine(i, "003 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf長さ), LB.fmt寸法))
                    PrintLine(i, "004 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfモーメント), LB.fmt荷重))
                    PrintLine(i, "005 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfせん断力), LB.fmt荷重))
                End If
            Next n
            PrintLine(i, "$H")
        Else
            PrintLine(i, "$0  LB_220B.PFM")
            PrintLine(i, "$H  LB_220B.PFM")
            For n = 0 To 3
                '前壁を検討対象にしてる時
                If LB.検討前壁(n) <> 0.0000000001 Then
                    PrintLine(i, "$0  LB_221B.PFM")
                    PrintLine(i, "001 断面" & Mid$("①②③④⑤", n + 1, 1))
                    PrintLine(i, "002 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf荷重), LB.fmt荷重))
                    PrintLine(i, "003 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf張出長), LB.fmt寸法))
                    PrintLine(i, "004 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf扶壁間隔), LB.fmt寸法))
                    PrintLine(i, "005 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfモーメント), LB.fmt荷重))
                    PrintLine(i, "006 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfせん断力), LB.fmt荷重))
                    PrintLine(i, "007 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfモーメント海), LB.fmt荷重))
                    PrintLine(i, "008 " & Format2(LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfせん断力海), LB.fmt荷重))
                End If
            Next n
            PrintLine(i, "$H")
        End If
        PrintLine(i, "$M1 応力度計算")

        ' SW_TAU0 = 1 turns on the τ0 output. It picks the LB_230 legend over LB_231, the LB_240*
        ' stress templates over LB_241*, field 004 for 許容応力度(3), and rows 26 and 27 of each
        ' section block.
        If SW_TAU0 = 1 Then
            PrintLine(i, "$1  LB_230.PFM      LB_230.pzk")
        Else
            PrintLine(i, "$1  LB_231.PFM      LB_230.pzk")
        End If
        ' figureF22 and SymbolSqrt both draw into LB_230.pzk at their own positions before the
        ' file is closed.
        first = CreatePzkFile("LB_230.pzk", "前壁の設計 応力度計算（凡例）", 40, 15)
        kk.x = 300
        kk.y = 200
        rb.F(0, 1000, 1000, 0)
        Call figureF22(first, kk, 1000, 1200, rb)
        kk.x = 600
        kk.y = 3200
        Call SymbolSqrt(first, kk, 800, 120)
        FileClose(first)


        ' The variant letter follows the highest-numbered studied section: D if 検討前壁(3) is
        ' studied, else C for index 2, B for index 1, and A otherwise. With sections 0 and 2
        ' studied, the C form is chosen even though section 1 is skipped.
        If LB.検討前壁(3) <> 0.0000000001 Then
            If SW_TAU0 = 1 Then
                PrintLine(i, "$1  LB_240D.PFM")
            Else
                PrintLine(i, "$1  LB_241D.PFM")
            End If
        ElseIf LB.検討前壁(2) <> 0.0000000001 Then
            If SW_TAU0 = 1 Then
                PrintLine(i, "$1  LB_240C.PFM")
            Else
                PrintLine(i, "$1  LB_241C.PFM")
            End If
        ElseIf LB.検討前壁(1) <> 0.0000000001 Then
            If SW_TAU0 = 1 Then
                PrintLine(i, "$1  LB_240B.PFM")
            Else
                PrintLine(i, "$1  LB_241B.PFM")
            End If
        Else
            If SW_TAU0 = 1 Then
                PrintLine(i, "$1  LB_240A.PFM")
            Else
                PrintLine(i, "$1  LB_241A.PFM")
            End If
        End If

        ' With NFhk = 1 this table is tagged as the land side (陸側), and the same layout is
        ' repeated for the sea side after the loop.
        If LB.NFhk = 1 Then
            PrintLine(i, "010 《 陸 側 》")
        End If
        ' Allowable stresses print in the order index 4, 1, 2, and then 3 only when SW_TAU0 = 1,
        ' filling fields 001 to 004.
        PrintLine(i, "001 " & Format2(LB.許容応力度(4), "   ##0.0  "))
        PrintLine(i, "002 " & Format2(LB.許容応力度(1), "   ##0.0  "))
        PrintLine(i, "003 " & Format2(LB.許容応力度(2), "  ##0.00  "))
        If SW_TAU0 = 1 Then
            PrintLine(i, "004 " & Format2(LB.許容応力度(3), "  ##0.00  "))
        End If

        ' Each studied section owns a block of field codes starting at n*20 + 11. n = 0 uses 011
        ' to 027 and n = 3 uses 071 to 087. "000 " pads the code to three digits and adds the
        ' separating space. A skipped section leaves its block unfilled.
        For n = 0 To 3
            '前壁を検討対象にしてる時
            If LB.検討前壁(n) <> 0.0000000001 Then
                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfモーメント)
                s = Format$(n * 20 + 11, "000 ") & Format2(PE, "#####.000  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfせん断力)
                s = Format$(n * 20 + 12, "000 ") & Format2(PE, "#####.000  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf単位巾)
                s = Format$(n * 20 + 13, "000 ") & Format2(PE, "   ######  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf版厚)
                s = Format$(n * 20 + 14, "000 ") & Format2(PE, "   ####.0  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfかぶり)
                s = Format$(n * 20 + 15, "000 ") & Format2(PE, "   ####.0  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf有効高)
                s = Format$(n * 20 + 16, "000 ") & Format2(PE, "   ####.0  ")
                PrintLine(i, s)

                ' The two rebar type indices are put larger first. If they are equal, or the
                ' smaller is below 1, only one designation prints. Types 2 and 4 print 鉄筋径(4) then
                ' 鉄筋径(2); types 4 and 0 print only 鉄筋径(4). k can be reused here because the case
                ' loop has finished.
                j = LB.前壁鉄筋種別(n, 0)
                k = LB.前壁鉄筋種別(n, 1)

                If j < k Then
                    j = LB.前壁鉄筋種別(n, 1)
                    k = LB.前壁鉄筋種別(n, 0)
                End If

                If j = k Or k < 1 Then
                    s = 鉄筋径(j, LEnum.eti鉄筋Info.呼称) & "  "
                Else
                    s = 鉄筋径(j, LEnum.eti鉄筋Info.呼称) & "  " & 鉄筋径(k, LEnum.eti鉄筋Info.呼称) & "  "
                End If
                s = Format$(n * 20 + 17, "000 ") & s
                PrintLine(i, s)

                s = Format$(n * 20 + 18, "000 ") & Format2(LB.前壁鉄筋ピッチ(n), "    ####0  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf断面積)
                s = Format$(n * 20 + 19, "000 ") & Format2(PE, "   ###.00  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf鉄筋比)
                s = Format$(n * 20 + 20, "000 ") & Format2(PE, " #0.00000  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf中立軸比)
                s = Format$(n * 20 + 21, "000 ") & Format2(PE, " #0.00000  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfj)
                s = Format$(n * 20 + 22, "000 ") & Format2(PE, " #0.00000  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfσs)
                s = Format$(n * 20 + 23, "000 ") & Format2(PE, "   ###0.0  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfσc)
                s = Format$(n * 20 + 24, "000 ") & Format2(PE, "   ###0.0  ")
                PrintLine(i, s)

                PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfτc)
                s = Format$(n * 20 + 25, "000 ") & Format2(PE, "   ##0.00  ")
                PrintLine(i, s)

                If SW_TAU0 = 1 Then
                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf周長)
                    s = Format$(n * 20 + 26, "000 ") & Format2(PE, "   ###.00  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfτ0)
                    s = Format$(n * 20 + 27, "000 ") & Format2(PE, "   ##0.00  ")
                    PrintLine(i, s)
                End If
            End If
        Next n

        ' Sea-side repeat, using the same template choice and the same field codes. Each value
        ' comes from the 海 entries of comp検討前壁 and from the sea-side rebar arrays, so the two
        ' tables differ only in data and in the 010 tag.
        If LB.NFhk = 1 Then
            If LB.検討前壁(3) <> 0.0000000001 Then

                If SW_TAU0 = 1 Then
                    PrintLine(i, "$1  LB_240D.PFM")
                Else
                    PrintLine(i, "$1  LB_241D.PFM")
                End If

            ElseIf LB.検討前壁(2) <> 0.0000000001 Then
                If SW_TAU0 = 1 Then
                    PrintLine(i, "$1  LB_240C.PFM")
                Else
                    PrintLine(i, "$1  LB_241C.PFM")
                End If
            ElseIf LB.検討前壁(1) <> 0.0000000001 Then
                If SW_TAU0 = 1 Then
                    PrintLine(i, "$1  LB_240B.PFM")
                Else
                    PrintLine(i, "$1  LB_241B.PFM")
                End If
            Else
                If SW_TAU0 = 1 Then
                    PrintLine(i, "$1  LB_240A.PFM")
                Else
                    PrintLine(i, "$1  LB_241A.PFM")
                End If
            End If
            PrintLine(i, "010 《 海 側 》")

            PrintLine(i, "001 " & Format2(LB.許容応力度(4), "   ##0.0  "))
            PrintLine(i, "002 " & Format2(LB.許容応力度(1), "   ##0.0  "))
            PrintLine(i, "003 " & Format2(LB.許容応力度(2), "  ##0.00  "))
            If SW_TAU0 = 1 Then
                PrintLine(i, "004 " & Format2(LB.許容応力度(3), "  ##0.00  "))
            End If
            For n = 0 To 3
                '前壁を検討対象にしてる時
                If LB.検討前壁(n) <> 0.0000000001 Then
                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfモーメント海)
                    s = Format$(n * 20 + 11, "000 ") & Format2(PE, "#####.000  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfせん断力海)
                    s = Format$(n * 20 + 12, "000 ") & Format2(PE, "#####.000  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf単位巾海)
                    s = Format$(n * 20 + 13, "000 ") & Format2(PE, "   ######  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf版厚海)
                    s = Format$(n * 20 + 14, "000 ") & Format2(PE, "   ####.0  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfかぶり海)
                    s = Format$(n * 20 + 15, "000 ") & Format2(PE, "   ####.0  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf有効高海)
                    s = Format$(n * 20 + 16, "000 ") & Format2(PE, "   ####.0  ")
                    PrintLine(i, s)

                    j = LB.前壁鉄筋種別海側(n, 0)
                    k = LB.前壁鉄筋種別海側(n, 1)

                    If j < k Then
                        j = LB.前壁鉄筋種別海側(n, 1)
                        k = LB.前壁鉄筋種別海側(n, 0)
                    End If

                    If j = k Or k < 1 Then
                        s = 鉄筋径(j, LEnum.eti鉄筋Info.呼称) & "  "
                    Else
                        s = 鉄筋径(j, LEnum.eti鉄筋Info.呼称) & "  " & 鉄筋径(k, LEnum.eti鉄筋Info.呼称) & "  "
                    End If
                    s = Format$(n * 20 + 17, "000 ") & s
                    PrintLine(i, s)

                    s = Format$(n * 20 + 18, "000 ") & Format2(LB.前壁鉄筋ピッチ海側(n), "    ####0  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf断面積海)
                    s = Format$(n * 20 + 19, "000 ") & Format2(PE, "   ###.00  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf鉄筋比海)
                    s = Format$(n * 20 + 20, "000 ") & Format2(PE, " #0.00000  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf中立軸比海)
                    s = Format$(n * 20 + 21, "000 ") & Format2(PE, " #0.00000  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfj海)
                    s = Format$(n * 20 + 22, "000 ") & Format2(PE, " #0.00000  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfσs海)
                    s = Format$(n * 20 + 23, "000 ") & Format2(PE, "   ###0.0  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfσc海)
                    s = Format$(n * 20 + 24, "000 ") & Format2(PE, "   ###0.0  ")
                    PrintLine(i, s)

                    PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfτc海)
                    s = Format$(n * 20 + 25, "000 ") & Format2(PE, "   ##0.00  ")
                    PrintLine(i, s)

                    If SW_TAU0 = 1 Then
                        PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf周長海)
                        s = Format$(n * 20 + 26, "000 ") & Format2(PE, "   ###.00  ")
                        PrintLine(i, s)

                        PE = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekfτ0海)
                        s = Format$(n * 20 + 27, "000 ") & Format2(PE, "   ##0.00  ")
                        PrintLine(i, s)
                    End If
                End If
            Next n
        End If
        ' The report file is closed only here, after each figure file has been closed in its own
        ' block.
        FileClose(i)
    End Sub

    ''' <summary>
    ''' Writes PRINT02G.PDT. Loads come first as in Print02, but with LG_ templates and values from
    ''' Kja. Then come design member forces for the ultimate and serviceability states, and then,
    ''' for each rebar side (land, plus sea when NFhk ≠ 0), the bending and crack checks and,
    ''' depending on switches, the shear, 示方 and 2007 tables. Nearly every printed number is read
    ''' from Kja, Zr or LB; only a half width, a 0.7 multiple and one ratio are worked out here.
    ''' </summary>
    Sub Print02G()
        Dim i, first As Integer
        Dim kk As New CPoint
        Dim j, k, n As Integer
        Dim rb As New CRect
        Dim s As String
        Dim GH1, GH2, PE, HW As Double
        Dim P(5) As Double
        Dim PH(5) As Double
        Dim PW As Double
        Dim LT As LEnum.enm荷重
        Dim dum2 As Double
        Dim PKG(2, 2) As Double
        Dim SMM As String
        Dim i1, i2 As Integer

        ' The wall angle is turned into degrees once, at the start (0.5 rad → 28.648), and both
        ' inclined-wall tables reuse it.
        dum2 = LB.寸法2(LEnum.enm寸法2.est前壁傾斜角2) * 180.0# / Math.PI
        i = FreeFile()
        FileOpen(i, APPPATH & "\Print\PRINT02G.PDT", OpenMode.Output)
        PrintLine(i, "前壁の設計")
        PrintLine(i, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        PrintLine(i, "$M0 前壁の設計")
        PrintLine(i, "$1  L1.pfm")
        PrintLine(i, "$M1 設計荷重")
        PrintLine(i, "$0  L1.pfm")
        ' Same pass structure as Print02: one pass for pattern 0, two otherwise. Target荷重 here
        ' receives the load-number enum values, not a bare 0 or 1.
        For k = 0 To IIf(LB.検討パターン = 0, 0, 1)
            If k = 0 Then
                PrintLine(i, "$0  LB_202.PFM      LB_202A.PZK")
                first = CreatePzkFile("LB_202A.PZK", "前壁の設計 設計荷重 常時", 45, 18)
                PrintLine(i, "01  a) 常  時")
                kk.y = 300
            ElseIf k = 1 Then
                PrintLine(i, "$1  LB_202.PFM      LB_202B.PZK")
                first = CreatePzkFile("LB_202B.PZK", "前壁の設計 設計荷重 地震時", 45, 18)
                PrintLine(i, "01  " & IIf(LB.検討パターン = 2, "b) 引き波時", "b) 地震時"))
                kk.y = 300
            End If

            LT = LB.Target荷重(IIf(k = 0, LEnum.enm荷重番号.eno常時, LEnum.enm荷重番号.eno非常時))
            kk.x = 200
            GH1 = LB.標高Max(LT, 0) - LB.据付高
            GH2 = LB.標高Min(LT) - LB.据付高
            rb.F(0, GH1, LB.寸法(LEnum.enm寸法.esz全奥行), GH2)
            Call BlockSide(first, kk, 1400, 1400, rb, LEnum.enm調整種類.eat右下, mdl構造体LB.enmDrawFlag.ec基礎_設計荷重_一般図_前壁_要素名_荷重)
            kk.x = 2200
            Select Case LB.検討パターン
                Case 0
                    ' 常時
                    '但し、上載荷重は、その他の項目で別計算する為、ここでは、無視する
                    PH(1) = LB.荷重土圧Max(LEnum.enm荷重.ekj常時) + LB.荷重残留水圧Max()
                Case 1
                    ' 地震時
                    '但し、上載荷重は、その他の項目で別計算する為、ここでは、無視する
                    PH(2) = LB.荷重土圧Max(LEnum.enm荷重.ekj地震時) + LB.荷重残留水圧Max()
                    If LB.DsSw = 1 Then
                        LB.DousuiK(LB.据付高, HW, PW)
                        PH(2) = PH(2) + PW
                    Else
                    End If
                Case 2
                    ' 引き波時
                    If LB.残留水圧考慮 = False Then
                        PH(3) = LB.荷重土圧Max(LEnum.enm荷重.ekj引波時) + LB.荷重引波圧Max()
                    Else
                        PH(3) = LB.荷重土圧Max(LEnum.enm荷重.ekj引波時) + LB.荷重残留水圧Max() + LB.荷重引波圧Max()
                    End If
            End Select
            rb.F(0, GH1, PH(LB.検討パターン + 1), GH2)
            If k = 0 Then
                Call FrontLoad(first, kk, 1400, 1400, rb, LEnum.enm荷重番号.eno常時, 0)
            ElseIf k = 1 Then
                Call FrontLoad(first, kk, 1400, 1400, rb, LEnum.enm荷重番号.eno非常時, 0)
            End If
            FileClose(first)

            PrintLine(i, "$0  LG_203.PFM")

            '前壁を検討対象にしてる時
            For n = 0 To 3

                If LB.検討前壁(n) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_204.PFM")
                    ' Str adds a leading space before a positive number, and Right$ of length 1
                    ' keeps only the digit, so n = 0 gives "PE1".
                    PrintLine(i, "01  PE" & Right$(Str(n + 1), 1) & " ＝ ")
                    For j = 0 To LB.土圧荷重層数(IIf(k = 1, LB.検討パターン, 0)) - 1
                        GH1 = LB.土圧標高(j, LT)
                        GH2 = LB.土圧標高(j + 1, LT)
                        HW = LB.comp検討前壁(n, mdltypedef.enm検討前壁.ekf標高)
                        ' Same layer test as Print02 (GH1 >= HW > GH2). And evaluates both
                        ' comparisons, which gives the same result as AndAlso for these plain
                        ' comparisons.
                        If GH1 >= HW And HW > GH2 Then
                            P(0) = LB.荷重土圧2(GH1, LT)
                            PH(0) = LB.荷重土圧2(GH2 + 0.0001, LT)
                            PrintLine(i, "02  " & Format2(GH1 - GH2, "#0.000"))
                            PrintLine(i, "03  " & Format2(PH(0), "##0.000"))
                            PrintLine(i, "04  " & Format2(P(0), "##0.000"))
                            PrintLine(i, "05  " & Format2(GH1 - HW, "#0.000"))
                            PrintLine(i, "06  " & Format2(P(0), "##0.000"))
                            PrintLine(i, "07  " & Format2(LB.荷重土圧2(HW, LT), "##0.000"))
                        End If
                    Next j
                End If
            Next n

            ' Dynamic water rows print on any second pass with DsSw = 1, whatever 検討パターン is. Their
            ' per-section values come from Kja.DsY and Kja.Ds, not from comp検討前壁.
            If k = 1 And LB.DsSw = 1 Then
                PrintLine(i, "$0  LG_205E.PFM")
                '前壁を検討対象にしてる時
                For n = 0 To 3
                    If LB.検討前壁(n) <> 0.0000000001 Then
                        PrintLine(i, "$0  LG_206E.PFM        LG_206E.PZK")
                        PrintLine(i, "001  Pdw" & Mid$("12345", n + 1, 1))
                        PrintLine(i, "002 " & Format$(LB.DsKh, "0.00"))
                        PrintLine(i, "003 " & Format2(LB.単重(2), "#0.00"))
                        PrintLine(i, "004 " & Format2(LB.DsHH, "#0.000"))
                        PrintLine(i, "005 " & Format2(Kja.DsY(n), "#0.000"))
                        PrintLine(i, "006 " & Format2(Kja.Ds(n), "##0.000"))
                    End If
                Next n
                first = CreatePzkFile("LG_206E.PZK", "動水圧算定式", 45, 1)
                kk.x = 1750
                kk.y = 100
                Call SymbolSqrt(first, kk, 800, 100)
                FileClose(first)
            End If

            If LB.検討パターン <> 2 Or k = 0 Then
                ' Ultimate limit state (終局限界状態), for every pass. Each section prints GfD, GfS and
                ' GfDs with first index 0, Kja.D2 and Z1 on the ordinary pass or D3 and Z2 on the
                ' second, then Kja.Pe2 and Kja.Ds. The serviceability block below uses first index
                ' 1, so that index separates the two limit states and the second index is the pass
                ' k.
                PrintLine(i, "$0  LG_205A.PFM")
                PrintLine(i, "00  終局限界状態")
                '前壁を検討対象にしてる時
                For n = 0 To 3
                    If LB.検討前壁(n) <> 0.0000000001 Then
                        If k = 1 And LB.DsSw = 1 Then
                            PrintLine(i, "$0  LG_206D.PFM")
                        Else
                            PrintLine(i, "$0  LG_206A.PFM")
                        End If
                        PrintLine(i, "01  P" & MaruNum(n + 1))
                        PrintLine(i, "02  " & Format2(LB.GfD(0, k), "0.00"))
                        PrintLine(i, "03  " & Format2(LB.GfS(0, k), "0.00"))
                        If k = 0 Then
                            PrintLine(i, "04  " & Format2(Kja.D2(n), "##0.000"))
                            PrintLine(i, "05  " & Format2(Kja.Z1(n), "##0.000"))
                        Else
                            PrintLine(i, "04  " & Format2(Kja.D3(n), "##0.000"))
                            PrintLine(i, "05  " & Format2(Kja.Z2(n), "##0.000"))
                        End If
                        PrintLine(i, "06  " & Format2(Kja.Pe2(n, k), "##0.000"))
                        PrintLine(i, "07  " & Format2(LB.GfDs(0, k), "0.00"))
                        PrintLine(i, "08  " & Format2(Kja.Ds(n), "##0.000"))
                    End If
                Next n
                ' For the inclined shape, LG_208 prints Kja.Pe2, the angle and Kja.Pe for each
                ' section, in the same field positions Print02 uses for the uncorrected pressure,
                ' the angle and the corrected pressure.
                If LB.形状種類 = mdl構造体LB.LB_Para.enm形状.ek形状_傾斜型 Then
                    ' 0015 Ｐ'1＝　171.182   ΘA'1＝　  0.277     ΘA1＝　  0.277
                    PrintLine(i, "$0  LG_207.PFM")
                    For n = 0 To 3
                        If LB.検討前壁(n) <> 0.0000000001 Then
                            PrintLine(i, "$0  LG_208.PFM")
                            PrintLine(i, "01  P" & MaruNum(n + 1))
                            PrintLine(i, "02  " & Format2(Kja.Pe2(n, k), "##0.000"))
                            PrintLine(i, "03  " & Format2(dum2, "#0.000"))
                            PrintLine(i, "04  " & Format2(Kja.Pe(n, k), "##0.000"))
                        End If
                    Next n
                End If
                '使用限界状態
                If k = 0 Then
                    ' Serviceability (使用限界状態) prints only on the ordinary pass, with factor index
                    ' 1 and Kja.Ps2 and Ps in place of Pe2 and Pe. The ultimate block above covers
                    ' both passes.
                    PrintLine(i, "$0  LG_205A.PFM")
                    PrintLine(i, "00  使用限界状態")
                    '前壁を検討対象にしてる時
                    For n = 0 To 3
                        If LB.検討前壁(n) <> 0.0000000001 Then
                            PrintLine(i, "$0  LG_206A.PFM")
                            PrintLine(i, "01  P" & MaruNum(n + 1))
                            PrintLine(i, "02  " & Format2(LB.GfD(1, k), "0.00"))
                            PrintLine(i, "03  " & Format2(LB.GfS(1, k), "0.00"))
                            PrintLine(i, "04  " & Format2(Kja.D2(n), "##0.000"))
                            PrintLine(i, "05  " & Format2(Kja.Z1(n), "##0.000"))
                            PrintLine(i, "06  " & Format2(Kja.Ps2(n, k), "##0.000"))
                        End If
                    Next n
                    If LB.形状種類 = mdl構造体LB.LB_Para.enm形状.ek形状_傾斜型 Then
                        ' 0015 Ｐ'1＝　171.182   ΘA'1＝　  0.277     ΘA1＝　  0.277
                        PrintLine(i, "$0  LG_207.PFM")
                        For n = 0 To 3
                            If LB.検討前壁(n) <> 0.0000000001 Then
                                PrintLine(i, "$0  LG_208.PFM")
                                PrintLine(i, "01  P" & MaruNum(n + 1))
                                PrintLine(i, "02  " & Format2(Kja.Ps2(n, k), "##0.000"))
                                PrintLine(i, "03  " & Format2(dum2, "#0.000"))
                                PrintLine(i, "04  " & Format2(Kja.Ps(n, k), "##0.000"))
                            End If
                        Next n
                    End If
                End If
            End If
        Next

        ' The 設計断面力 template comes from three switches. NFhk = 0 gives LG_220, or LG_220C with
        ' SdGsw set. Otherwise 扶壁二枚単純ばりSw picks between B and E without SdGsw and between D and F
        ' with it. All six name LG_220.PZK, which is drawn next.
        PrintLine(i, "$M1 設計断面力")
        If LB.NFhk = 0 Then
            If LB.SdGsw = 0 Then
                PrintLine(i, "$1  LG_220.PFM      LG_220.PZK")
            Else
                PrintLine(i, "$1  LG_220C.PFM     LG_220.PZK")
            End If
        Else
            If LB.SdGsw = 0 Then
                If LB.扶壁二枚単純ばりSw <> 1 Then
                    PrintLine(i, "$1  LG_220B.PFM     LG_220.PZK")
                Else
                    PrintLine(i, "$1  LG_220E.PFM     LG_220.PZK")
                End If
            Else
                If LB.扶壁二枚単純ばりSw <> 1 Then
                    PrintLine(i, "$1  LG_220D.PFM     LG_220.PZK")
                Else
                    PrintLine(i, "$1  LG_220F.PFM     LG_220.PZK")
                End If
            End If
        End If
        first = CreatePzkFile("LG_220.PZK", "前壁の設計 曲げモーメント及びせん断図", 40, 15)
        kk.x = 200
        kk.y = 300
        rb.F(0, 1000, 1000, 0)
        Call figureF21(first, kk, 1200, 1200, rb)
        FileClose(first)

        ' Ultimate forces for both cases, k = 0 and 1, print here whatever 検討パターン is;
        ' serviceability follows for case 0 only. SdGsw picks between the A/B and C/D/E template
        ' forms throughout. Field 03 is half of 全巾, e.g. 6.0 prints 3.000.
        If LB.NFhk = 0 Then
            PrintLine(i, "$0  LG_221.PFM")
            PrintLine(i, "00  終局")
            For k = 0 To 1
                If LB.SdGsw = 0 Then
                    PrintLine(i, "$0  LG_222A.PFM")
                Else
                    PrintLine(i, "$0  LG_222C.PFM")
                End If
                If k = 0 Then
                    PrintLine(i, "00  常  時")
                Else
                    PrintLine(i, "00  地震時")
                End If
                If LB.SdGsw = 0 Then
                    PrintLine(i, "$0  LG_223A.PFM")
                Else
                    PrintLine(i, "$0  LG_223D.PFM")
                End If
                For n = 0 To 3
                    If LB.検討前壁(n) <> 0.0000000001 Then
                        If LB.SdGsw = 0 Then
                            PrintLine(i, "$0  LG_223B.PFM")
                        Else
                            PrintLine(i, "$0  LG_223E.PFM")
                        End If
                        PrintLine(i, "01  断面" & Mid$("①②③④⑤", n + 1, 1))
                        PrintLine(i, "02  " & Format2(Kja.Pe(n, k), "#####0.000"))
                        PrintLine(i, "03  " & Format2(LB.寸法(LEnum.enm寸法.esz全巾) * 0.5, "#####0.000"))
                        PrintLine(i, "04  " & Format2(Kja.Me_(n, k, 0), "#####0.000"))
                        PrintLine(i, "05  " & Format2(Kja.Ve(n, k, 0), "#####0.000"))
                    End If
                Next n
            Next k


            PrintLine(i, "$0  LG_221.PFM")
            PrintLine(i, "00  使用")
            If LB.SdGsw = 0 Then
                PrintLine(i, "$0  LG_222B.PFM")
            Else
                PrintLine(i, "$0  LG_222D.PFM")
            End If
            If LB.SdGsw = 0 Then
                PrintLine(i, "$0  LG_223A.PFM")
            Else
                PrintLine(i, "$0  LG_223D.PFM")
            End If
            For n = 0 To 3
                If LB.検討前壁(n) <> 0.0000000001 Then
                    If LB.SdGsw = 0 Then
                        PrintLine(i, "$0  LG_223B.PFM")
                    Else
                        PrintLine(i, "$0  LG_223E.PFM")
                    End If
                    PrintLine(i, "01  断面" & Mid$("①②③④⑤", n + 1, 1))
                    PrintLine(i, "02  " & Format2(Kja.Ps(n, 0), "#####0.000"))
                    PrintLine(i, "03  " & Format2(LB.寸法(LEnum.enm寸法.esz全巾) * 0.5, "#####0.000"))
                    PrintLine(i, "04  " & Format2(Kja.Ms(n, 0, 0), "#####0.000"))
                    PrintLine(i, "05  " & Format2(Kja.Vs(n, 0, 0), "#####0.000"))
                End If
            Next n
        Else
            ' With NFhk ≠ 0 each section prints two values side by side, headed 陸側 and 海側. The
            ' last index of Me_, Ve, Ms and Vs is 0 in the 陸側 column and 1 in the 海側 column, and
            ' the span fields come from 張出長 and 扶壁間長 instead of half the width.
            PrintLine(i, "$0  LG_221.PFM")
            PrintLine(i, "00  終局")
            For k = 0 To 1
                If LB.SdGsw = 0 Then
                    PrintLine(i, "$0  LG_224A.PFM")
                Else
                    PrintLine(i, "$0  LG_224F.PFM")
                End If
                If k = 0 Then
                    PrintLine(i, "00  〔常  時〕")
                Else
                    PrintLine(i, "00  〔地震時〕")
                End If
                If LB.SdGsw = 0 Then
                    PrintLine(i, "$0  LG_224B.PFM")
                Else
                    PrintLine(i, "$0  LG_224G.PFM")
                End If
                PrintLine(i, "01  陸側")
                PrintLine(i, "02  海側")
                For n = 0 To 3
                    If LB.検討前壁(n) <> 0.0000000001 Then
                        If LB.SdGsw = 0 Then
                            PrintLine(i, "$0  LG_224C.PFM")
                        Else
                            PrintLine(i, "$0  LG_224H.PFM")
                        End If
                        PrintLine(i, "01  断面" & Mid$("①②③④⑤", n + 1, 1))
                        PrintLine(i, "02  " & Format2(Kja.Pe(n, k), "###0.000"))
                        PrintLine(i, "03  " & Format2(LB.寸法(LEnum.enm寸法.esz張出長), "###0.000"))
                        PrintLine(i, "04  " & Format2(LB.寸法(LEnum.enm寸法.esz扶壁間長), "###0.000"))
                        PrintLine(i, "05  " & Format2(Kja.Me_(n, k, 0), "###0.000"))
                        PrintLine(i, "06  " & Format2(Kja.Me_(n, k, 1), "###0.000"))
                        PrintLine(i, "07  " & Format2(Kja.Ve(n, k, 0), "###0.000"))
                        PrintLine(i, "08  " & Format2(Kja.Ve(n, k, 1), "###0.000"))
                        PrintLine(i, "11  陸側")
                        PrintLine(i, "12  海側")
                    End If
                Next n
            Next k
            PrintLine(i, "$0  LG_221.PFM")
            PrintLine(i, "00  使用")
            ' The serviceability block has no per-case heading, so both of its template lines (E
            ' then B, or J then G) are written together.
            If LB.SdGsw = 0 Then
                PrintLine(i, "$0  LG_224E.PFM")
                PrintLine(i, "$0  LG_224B.PFM")
            Else
                PrintLine(i, "$0  LG_224J.PFM")
                PrintLine(i, "$0  LG_224G.PFM")
            End If
            PrintLine(i, "01  陸側")
            PrintLine(i, "02  海側")
            For n = 0 To 3
                If LB.検討前壁(n) <> 0.0000000001 Then

                    If LB.SdGsw = 0 Then
                        PrintLine(i, "$0  LG_224C.PFM")
                    Else
                        PrintLine(i, "$0  LG_224H.PFM")
                    End If
                    PrintLine(i, "01  断面" & Mid$("①②③④⑤", n + 1, 1))
                    PrintLine(i, "02  " & Format2(Kja.Ps(n, 0), "###0.000"))
                    PrintLine(i, "03  " & Format2(LB.寸法(LEnum.enm寸法.esz張出長), "###0.000"))
                    PrintLine(i, "04  " & Format2(LB.寸法(LEnum.enm寸法.esz扶壁間長), "###0.000"))
                    PrintLine(i, "05  " & Format2(Kja.Ms(n, 0, 0), "###0.000"))
                    PrintLine(i, "06  " & Format2(Kja.Ms(n, 0, 1), "###0.000"))
                    PrintLine(i, "07  " & Format2(Kja.Vs(n, 0, 0), "###0.000"))
                    PrintLine(i, "08  " & Format2(Kja.Vs(n, 0, 1), "###0.000"))
                    PrintLine(i, "11  陸側")
                    PrintLine(i, "12  海側")
                End If
            Next n
        End If
        ' Material table: Fyk1 and Fck each print with GmS or GmC and the matching Zr.fyd or
        ' Zr.fcd. For all four of these, the case index 0 goes in fields 01 to 05 and index 1 in
        ' fields 11 to 15.
        PrintLine(i, "$M1 部材の検討")
        PrintLine(i, "$1  0行.pfm")

        PrintLine(i, "$0  LG_230A.PFM     LG_230A.PZK")
        PrintLine(i, "00  " & Format2(LB.Fyk1, "##0.0"))
        PrintLine(i, "01  " & Format2(LB.GmS(0, 0), "0.00"))
        PrintLine(i, "11  " & Format2(LB.GmS(0, 1), "0.00"))
        PrintLine(i, "02  " & Format2(Zr.fyd(0), "##0.0"))
        PrintLine(i, "12  " & Format2(Zr.fyd(1), "##0.0"))
        PrintLine(i, "03  " & Format2(LB.Fck, "#0.0"))
        PrintLine(i, "04  " & Format2(LB.GmC(0, 0), "0.00"))
        PrintLine(i, "14  " & Format2(LB.GmC(0, 1), "0.00"))
        PrintLine(i, "05  " & Format2(Zr.fcd(0), "#0.0"))
        PrintLine(i, "15  " & Format2(Zr.fcd(1), "#0.0"))

        If LB.SdGsw = 1 Then
            PrintLine(i, "$0  LG_230B.PFM")
        End If
        ' LG_230C is used only when both 示方Sw and K2007Sw are 0; either switch selects CW_DKG17
        ' instead. The same pair of switches later picks the "2" forms of the LG_243 templates.
        If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
            PrintLine(i, "$0  LG_230C.PFM     LG_230C.PZK")
        Else
            PrintLine(i, "$0  CW_DKG17.PFM    CW_DKG17.PZK")
        End If

        PrintLine(i, "$0  LG_230Wlim表.pfm")
        PrintLine(i, "00  " & Format2(LB.Wlim(0), "#0.0000"))
        PrintLine(i, "01  " & Format2(LB.Wlim(1), "#0.0000"))

        If LB.SdGsw = 1 Then
            PrintLine(i, "$0  LG_230D.PFM")
        End If
        ' The optional RCF_HGK block takes item number ⅱ), so SMM carries ⅲ) on to the LG_SCEX
        ' heading; without that block the heading gets ⅱ). E.g. 示方Sw = 1 with C0(1) = 0.002 prints
        ' the block and LG_SCEX is labelled ⅲ).
        If LB.示方Sw = 1 And (LB.C0(0) > 0.0001 Or LB.C0(1) > 0.0001) Then
            PrintLine(i, "$0  RCF_HGK32.PFM   RCF_HGK32.PZK")
            PrintLine(i, "00  ⅱ)")
            PrintLine(i, "$0  RCF_HGK52.PFM")
            PrintLine(i, "$0  RCF_HGK53.PFM   RCF_HGK53.PZK")
            SMM = "ⅲ)"
        Else
            SMM = "ⅱ)"
        End If

        If LB.K2007Sw = 1 Then
            PrintLine(i, "$0  LG_SCEX.PFM")
            PrintLine(i, "00  " & SMM)
        End If

        ' n is the rebar side, 0 for land (陸側) and 1 for sea (海側). With NFhk = 0 the loop stops
        ' after n = 0 and only the LG_240 header prints. Otherwise each side gets LG_244 with its
        ' side tag, then LG_240.
        For n = 0 To 1
            If LB.NFhk = 0 And n = 1 Then
                Exit For
            End If
            If LB.NFhk = 0 Then
                PrintLine(i, "$1  LG_240.PFM")
            Else
                PrintLine(i, "$1  LG_244.PFM")
                If n = 0 Then
                    PrintLine(i, "01  【陸側鉄筋】")
                Else
                    PrintLine(i, "01  【海側鉄筋】")
                End If
                PrintLine(i, "$0  LG_240.PFM")
            End If
            Dim Bunsi(2) As Double
            ' Bunsi holds the value printed in field 9 for each case. With SwGb = 0 both cases use
            ' GbA(0, 0); otherwise case 1 takes GbA(0, 1). It is rebuilt on each pass of n with
            ' the same values.
            If LB.SwGb = 0 Then
                Bunsi(0) = LB.GbA(0, 0)
                Bunsi(1) = LB.GbA(0, 0)
            Else
                Bunsi(0) = LB.GbA(0, 0)
                Bunsi(1) = LB.GbA(0, 1)
            End If

            ' For each case k and each studied section j, fields j*20 + 0 to j*20 + 13 are filled
            ' from Kja arrays indexed by section, case and side. The codes have two digits: j = 3
            ' uses 60 to 73. The template letter follows the highest studied section, as in
            ' Print02.
            For k = 0 To 1
                If LB.検討前壁(3) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_241D.PFM")
                ElseIf LB.検討前壁(2) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_241C.PFM")
                ElseIf LB.検討前壁(1) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_241B.PFM")
                Else
                    PrintLine(i, "$0  LG_241A.PFM")
                End If
                If k = 0 Then
                    PrintLine(i, "99  常  時")
                Else
                    PrintLine(i, "99  地震時")
                End If
                For j = 0 To 3
                    If LB.検討前壁(j) <> 0.0000000001 Then
                        PE = Kja.Me_(j, k, n)
                        s = Format$(j * 20 + 0, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = Kja.B(j, k, n)
                        s = Format$(j * 20 + 1, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        PE = Kja.h(j, k, n)
                        s = Format$(j * 20 + 2, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        PE = Kja.dA(j, k, n)
                        s = Format$(j * 20 + 3, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        PE = Kja.dB(j, k, n)
                        s = Format$(j * 20 + 4, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        ' Ver 4.00 60行目のツッコミより
                        i1 = Kja.Tk1(j, n)
                        i2 = Kja.Tk2(j, n)

                        ' Same ordering rule as Print02 for the section's two rebar types on side
                        ' n. The single-designation form pads with six spaces, while the
                        ' two-designation form starts with one space.
                        If i1 < i2 Then
                            i1 = Kja.Tk2(j, n)
                            i2 = Kja.Tk1(j, n)
                        End If

                        If i1 = i2 Or i2 < 1 Then
                            s = "      " & 鉄筋径(i1, LEnum.eti鉄筋Info.呼称)
                        Else
                            s = " " & 鉄筋径(i1, LEnum.eti鉄筋Info.呼称) & "  " & 鉄筋径(i2, LEnum.eti鉄筋Info.呼称)
                        End If
                        ' Ver4.00 60行目ここまで
                        s = Format$(j * 20 + 5, "00  ") & s
                        PrintLine(i, s)

                        ' Tpt and the rebar types are indexed only by section and side, so they
                        ' print the same for both cases.
                        s = Format$(j * 20 + 6, "00  ") & Format2(Kja.Tpt(j, n), "    ####0")
                        PrintLine(i, s)

                        PE = Kja.Tas(j, k, n)
                        s = Format$(j * 20 + 7, "00  ") & Format2(PE, "   ###.00  ")
                        PrintLine(i, s)

                        PE = Kja.pw(j, k, n)
                        s = Format$(j * 20 + 8, "00  ") & Format2(PE, "#0.000000  ")
                        PrintLine(i, s)

                        PE = Bunsi(k)
                        s = Format$(j * 20 + 9, "00  ") & Format2(PE, "    #0.00  ")
                        PrintLine(i, s)

                        PE = Kja.Mud(j, k, n)
                        s = Format$(j * 20 + 10, "00  ") & Format2(PE, " ###0.000  ")
                        PrintLine(i, s)

                        PE = LB.GiA(0, k)
                        s = Format$(j * 20 + 11, "00  ") & Format2(PE, "    #0.00  ")
                        PrintLine(i, s)

                        ' The string from Kja.Jd is written as returned, after four spaces, with
                        ' no Format2 pattern.
                        s = Format$(j * 20 + 12, "00  ") & "    " & Kja.Jd(j, k, n)
                        PrintLine(i, s)

                        PE = Kja.MdMud(j, k, n)
                        s = Format$(j * 20 + 13, "00  ") & Format2(PE, "   #0.000  ")
                        PrintLine(i, s)
                    End If
                Next j
            Next k
            ' The shear table for both cases appears only when SdGsw = 1. PKG(0, k) holds the
            ' per-case value chosen by SwGb, as Bunsi does, and PKG(1, 0) holds the value used by
            ' the serviceability shear block; both are filled again before that block.
            If LB.SdGsw = 1 Then
                If LB.SwGb = 0 Then
                    PKG(0, 0) = LB.GbC(0, 0)
                    PKG(0, 1) = LB.GbC(0, 0)
                Else
                    PKG(0, 0) = LB.GbC(0, 0)
                    PKG(0, 1) = LB.GbC(0, 1)
                End If
                PKG(1, 0) = LB.GbC(1, 0)

                PrintLine(i, "$0  LG_246.PFM")
                For k = 0 To 1
                    If LB.検討前壁(3) <> 0.0000000001 Then
                        PrintLine(i, "$0  LG_245D.PFM")
                    ElseIf LB.検討前壁(2) <> 0.0000000001 Then
                        PrintLine(i, "$0  LG_245C.PFM")
                    ElseIf LB.検討前壁(1) <> 0.0000000001 Then
                        PrintLine(i, "$0  LG_245B.PFM")
                    Else
                        PrintLine(i, "$0  LG_245A.PFM")
                    End If
                    If k = 0 Then
                        PrintLine(i, "99  常  時")
                    Else
                        PrintLine(i, "99  地震時")
                    End If
                    For j = 0 To 3
                        If LB.検討前壁(j) <> 0.0000000001 Then
                            ' Field 95 + j carries the circled section label, e.g. j = 1 writes
                            ' "96  ②". Here the last index of the BT*, Fvcd, Vcd, VdVcd and JAS
                            ' arrays is 0; the serviceability shear block reads index 1.
                            s = Format$(95 + j, "00  ") & Mid$("①②③④⑤", j + 1, 1)
                            PrintLine(i, s)
                            PE = Kja.Ve(j, k, n)
                            s = Format$(j * 20 + 0, "00  ") & Format2(PE, "####0.000  ")
                            PrintLine(i, s)

                            PE = Kja.BTd(j, k, n, 0)
                            s = Format$(j * 20 + 1, "00  ") & Format2(PE, "####0.000  ")
                            PrintLine(i, s)

                            PE = Kja.BTp(j, k, n, 0)
                            s = Format$(j * 20 + 2, "00  ") & Format2(PE, "####0.000  ")
                            PrintLine(i, s)

                            PE = Kja.BTn(j, k, n, 0)
                            s = Format$(j * 20 + 3, "00  ") & Format2(PE, "####0.000  ")
                            PrintLine(i, s)

                            PE = Kja.Fvcd(j, k, n, 0)
                            s = Format$(j * 20 + 4, "00  ") & Format2(PE, "####0.000  ")
                            PrintLine(i, s)

                            PE = PKG(0, k)
                            s = Format$(j * 20 + 5, "00  ") & Format2(PE, "    #0.00  ")
                            PrintLine(i, s)

                            PE = Kja.Vcd(j, k, n, 0)
                            s = Format$(j * 20 + 6, "00  ") & Format2(PE, "####0.000  ")
                            PrintLine(i, s)

                            PE = LB.GiA(0, k)
                            s = Format$(j * 20 + 7, "00  ") & Format2(PE, "    #0.00  ")
                            PrintLine(i, s)

                            PE = Kja.VdVcd(j, k, n, 0)
                            ' Kja.VdVcd goes to field j*20 + 16 while the JAS string goes to j*20
                            ' + 8, so the field codes in this block are not written in order.
                            s = Format$(j * 20 + 16, "00  ") & Format2(PE, "####0.000  ")
                            PrintLine(i, s)

                            s = Format$(j * 20 + 8, "00  ") & "    " & Kja.JAS(j, k, n, 0)
                            PrintLine(i, s)
                        End If
                    Next j
                Next k
            End If

            ' Crack check for case 0 only. The template letter follows the highest studied
            ' section, and the "2" form is used when 示方Sw or K2007Sw is 1.
            PrintLine(i, "$1  LG_242.PFM")
            If LB.検討前壁(3) <> 0.0000000001 Then
                If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                    PrintLine(i, "$0  LG_243D.PFM")
                Else
                    PrintLine(i, "$0  LG_243D2.PFM")
                End If
            ElseIf LB.検討前壁(2) <> 0.0000000001 Then
                If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                    PrintLine(i, "$0  LG_243C.PFM")
                Else
                    PrintLine(i, "$0  LG_243C2.PFM")
                End If
            ElseIf LB.検討前壁(1) <> 0.0000000001 Then
                If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                    PrintLine(i, "$0  LG_243B.PFM")
                Else
                    PrintLine(i, "$0  LG_243B2.PFM")
                End If
            Else
                If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                    PrintLine(i, "$0  LG_243A.PFM")
                Else
                    PrintLine(i, "$0  LG_243A2.PFM")
                End If
            End If
            For j = 0 To 3
                If LB.検討前壁(j) <> 0.0000000001 Then
                    PE = Kja.Ms(j, 0, n)
                    s = Format$(j * 20 + 0, "00  ") & Format2(PE, "####0.000  ")
                    PrintLine(i, s)

                    PE = Kja.K1(j, 0, n)
                    s = Format$(j * 20 + 1, "00  ") & Format2(PE, "    #0.00  ")
                    PrintLine(i, s)

                    PE = Kja.cc(j, 0, n)
                    s = Format$(j * 20 + 2, "00  ") & Format2(PE, "     #0.0  ")
                    PrintLine(i, s)

                    PE = Kja.Cf(j, 0, n)
                    s = Format$(j * 20 + 3, "00  ") & Format2(PE, "   ###0.0  ")
                    PrintLine(i, s)

                    PE = Kja.Fi(j, 0, n)
                    s = Format$(j * 20 + 4, "00  ") & Format2(PE, "   ###0.0  ")
                    PrintLine(i, s)

                    ' Zr.Nn and LB.Es do not depend on the section, so the same number repeats in
                    ' every section block.
                    PE = Zr.Nn
                    s = Format$(j * 20 + 5, "00  ") & Format2(PE, "####0.000  ")
                    PrintLine(i, s)

                    PE = Kja.Kk(j, 0, n)
                    s = Format$(j * 20 + 6, "00  ") & Format2(PE, "#0.000000  ")
                    PrintLine(i, s)

                    PE = Kja.Jj(j, 0, n)
                    s = Format$(j * 20 + 7, "00  ") & Format2(PE, "#0.000000  ")
                    PrintLine(i, s)

                    PE = Kja.Se(j, 0, n)
                    s = Format$(j * 20 + 8, "00  ") & Format2(PE, "####0.000  ")
                    PrintLine(i, s)

                    PE = LB.Es
                    s = Format$(j * 20 + 9, "00  ") & Format2(PE, "  ###0.00  ")
                    PrintLine(i, s)

                    PE = Kja.Ef(j, 0, n)
                    s = Format$(j * 20 + 10, "00  ") & Format2(PE, "##0.00000  ")
                    PrintLine(i, s)

                    PE = Kja.Ww(j, 0, n)
                    s = Format$(j * 20 + 11, "00  ") & Format2(PE, "#0.000000  ")
                    PrintLine(i, s)

                    PE = Kja.Ks(j, 0, n)
                    s = Format$(j * 20 + 12, "00  ") & Format2(PE, "  #0.0000  ")
                    PrintLine(i, s)

                    PE = Kja.wm(j, 0, n)
                    s = Format$(j * 20 + 13, "00  ") & Format2(PE, "#0.000000  ")
                    PrintLine(i, s)

                    s = Format$(j * 20 + 14, "00  ") & "    " & Kja.Js(j, 0, n)
                    PrintLine(i, s)

                    PE = Kja.K2(j, 0, n)
                    s = Format$(j * 20 + 15, "00  ") & Format2(PE, "   #0.000  ")
                    PrintLine(i, s)

                    PE = Kja.K3(j, 0, n)
                    s = Format$(j * 20 + 16, "00  ") & Format2(PE, "   #0.000  ")
                    PrintLine(i, s)

                    ' Field 17 is worked out here as Ww divided by wm, e.g. 0.12 / 0.20 prints
                    ' 0.60. Both are Double, so a zero wm gives Infinity or NaN instead of an
                    ' exception.
                    PE = Kja.Ww(j, 0, n) / Kja.wm(j, 0, n)
                    s = Format$(j * 20 + 17, "00  ") & Format2(PE, "   #0.00  ")
                    PrintLine(i, s)
                End If
            Next j

            ' Serviceability shear block when SdGsw = 1. It uses Kja.Vs and index 1 of the BT*,
            ' Fvcd and Vcd arrays, together with PKG(1, 0). Field 07 is 0.7 times Vcd, e.g.
            ' 250.000 prints 175.000.
            If LB.SdGsw = 1 Then
                If LB.SwGb = 0 Then
                    PKG(0, 0) = LB.GbC(0, 0)
                    PKG(0, 1) = LB.GbC(0, 0)
                Else
                    PKG(0, 0) = LB.GbC(0, 0)
                    PKG(0, 1) = LB.GbC(0, 1)
                End If
                PKG(1, 0) = LB.GbC(1, 0)

                If LB.検討前壁(3) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_247D.PFM")
                ElseIf LB.検討前壁(2) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_247C.PFM")
                ElseIf LB.検討前壁(1) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_247B.PFM")
                Else
                    PrintLine(i, "$0  LG_247A.PFM")
                End If
                For j = 0 To 3
                    If LB.検討前壁(j) <> 0.0000000001 Then
                        s = Format$(95 + j, "00  ") & Mid$("①②③④⑤", j + 1, 1)
                        PrintLine(i, s)
                        PE = Kja.Vs(j, 0, n)
                        s = Format$(j * 20 + 0, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = Kja.BTd(j, 0, n, 1)
                        s = Format$(j * 20 + 1, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = Kja.BTp(j, 0, n, 1)
                        s = Format$(j * 20 + 2, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = Kja.BTn(j, 0, n, 1)
                        s = Format$(j * 20 + 3, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = Kja.Fvcd(j, 0, n, 1)
                        s = Format$(j * 20 + 4, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = PKG(1, 0)
                        s = Format$(j * 20 + 5, "00  ") & Format2(PE, "    #0.00  ")
                        PrintLine(i, s)

                        PE = Kja.Vcd(j, 0, n, 1)
                        s = Format$(j * 20 + 6, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = Kja.Vcd(j, 0, n, 1) * 0.7
                        s = Format$(j * 20 + 7, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        s = Format$(j * 20 + 9, "00  ") & "    " & Kja.JAS(j, 0, n, 1)
                        PrintLine(i, s)
                    End If
                Next j
            End If

            ' Extra table only when 示方Sw = 1 and C0 for this side exceeds 0.0001. The RCF_HGK
            ' headings tested either side, while this test is per side. Shared LB values are mixed
            ' with Kja values for case 0 and side n, and the Kja.JION string is written as
            ' returned.
            If LB.示方Sw = 1 And LB.C0(n) > 0.0001 Then
                'LG_243I.PFM 示方
                PrintLine(i, "$0  LG_243.PFM")
                If LB.検討前壁(3) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_243I4.PFM")
                ElseIf LB.検討前壁(2) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_243I3.PFM")
                ElseIf LB.検討前壁(1) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_243I2.PFM")
                Else
                    PrintLine(i, "$0  LG_243I1.PFM")
                End If
                For j = 0 To 3
                    If LB.検討前壁(j) <> 0.0000000001 Then
                        PE = LB.T_
                        s = Format$(j * 20 + 0, "00  ") & Format2(PE, "      ###  ")
                        PrintLine(i, s)

                        PE = LB.D0
                        s = Format$(j * 20 + 1, "00  ") & Format2(PE, "  ##0.000  ")
                        PrintLine(i, s)

                        PE = LB.C0(n)
                        s = Format$(j * 20 + 15, "00  ") & Format2(PE, "  ##0.000  ")
                        PrintLine(i, s)

                        PE = LB.Gcl
                        s = Format$(j * 20 + 16, "00  ") & Format2(PE, "    #0.00  ")
                        PrintLine(i, s)

                        PE = LB.Dk
                        s = Format$(j * 20 + 2, "00  ") & Format2(PE, "   #0.000  ")
                        PrintLine(i, s)

                        PE = Kja.Se(j, 0, n)
                        s = Format$(j * 20 + 3, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = LB.Es
                        s = Format$(j * 20 + 4, "00  ") & Format2(PE, "  ###0.00  ")
                        PrintLine(i, s)

                        PE = Kja.Ef(j, 0, n)
                        s = Format$(j * 20 + 5, "00  ") & Format2(PE, "##0.00000  ")
                        PrintLine(i, s)

                        PE = Kja.Ww(j, 0, n)
                        s = Format$(j * 20 + 6, "00  ") & Format2(PE, "#0.000000  ")
                        PrintLine(i, s)

                        PE = Kja.wm(j, 0, n)
                        s = Format$(j * 20 + 7, "00  ") & Format2(PE, "#0.000000  ")
                        PrintLine(i, s)

                        PE = Kja.WL(j, 0, n)
                        s = Format$(j * 20 + 8, "00  ") & Format2(PE, "#0.000000  ")
                        PrintLine(i, s)

                        PE = Kja.cc(j, 0, n)
                        s = Format$(j * 20 + 9, "00  ") & Format2(PE, "   #0.000  ")
                        PrintLine(i, s)

                        PE = Kja.dd(j, 0, n)
                        s = Format$(j * 20 + 10, "00  ") & Format2(PE, "   #0.000  ")
                        PrintLine(i, s)

                        PE = Kja.Cd(j, 0, n)
                        s = Format$(j * 20 + 11, "00  ") & Format2(PE, "   #0.000  ")
                        PrintLine(i, s)

                        PE = LB.Clim
                        s = Format$(j * 20 + 12, "00  ") & Format2(PE, "   #0.000  ")
                        PrintLine(i, s)

                        PE = LB.GiA(1, 0)
                        s = Format$(j * 20 + 13, "00  ") & Format2(PE, "    #0.00  ")
                        PrintLine(i, s)

                        PE = Kja.HNT(j, 0, n)
                        s = Format$(j * 20 + 17, "00  ") & Format2(PE, "#0.000000  ")
                        PrintLine(i, s)

                        s = Format$(j * 20 + 18, "00  ") & "    " & Kja.JION(j, 0, n)
                        PrintLine(i, s)

                    End If
                Next j
            End If

            ' With K2007Sw = 1 each studied section gets a further table, led by its 断 面 label at
            ' field j*20 + 9. The values are for case 0 and side n, and the Kja.SC_HS string ends
            ' the block.
            If LB.K2007Sw = 1 Then
                'LG_253.PFM 指針(土木学会2007)
                PrintLine(i, "$0  LG_253.PFM")
                If LB.検討前壁(3) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_253I4.PFM")
                ElseIf LB.検討前壁(2) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_253I3.PFM")
                ElseIf LB.検討前壁(1) <> 0.0000000001 Then
                    PrintLine(i, "$0  LG_253I2.PFM")
                Else
                    PrintLine(i, "$0  LG_253I1.PFM")
                End If
                Dim smm0(3) As String

                smm0(0) = "断 面 ①"
                smm0(1) = "断 面 ②"
                smm0(2) = "断 面 ③"
                smm0(3) = "断 面 ④"

                For j = 0 To 3
                    If LB.検討前壁(j) <> 0.0000000001 Then
                        PrintLine(i, Format$(j * 20 + 9, "00  ") & smm0(j))
                        PE = Kja.Ms(j, 0, n)
                        s = Format$(j * 20 + 0, "00  ") & Format2(PE, "####0.000  ")
                        PrintLine(i, s)

                        PE = Kja.Kk(j, 0, n)
                        s = Format$(j * 20 + 1, "00  ") & Format2(PE, "  ##0.000  ")
                        PrintLine(i, s)

                        PE = Kja.Jj(j, 0, n)
                        s = Format$(j * 20 + 2, "00  ") & Format2(PE, " #0.00000  ")
                        PrintLine(i, s)


                        PE = Kja.B(j, 0, n)
                        s = Format$(j * 20 + 3, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        PE = Kja.dB(j, 0, n)
                        s = Format$(j * 20 + 4, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        PE = LB.GiA(1, 0)
                        s = Format$(j * 20 + 5, "00  ") & Format2(PE, "    #0.00  ")
                        PrintLine(i, s)

                        PE = Kja.SC_V(j, 0, n)
                        s = Format$(j * 20 + 6, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        PE = Kja.SC_4Fck(j, 0, n)
                        s = Format$(j * 20 + 7, "00  ") & Format2(PE, "   ###0.0  ")
                        PrintLine(i, s)

                        s = Format$(j * 20 + 8, "00  ") & "    " & Kja.SC_HS(j, 0, n)
                        PrintLine(i, s)
                    End If
                Next j
            End If
        Next n

        ' Closed only after both rebar sides are written; every figure file was closed in its own
        ' block.
        FileClose(i)
    End Sub

End Module
