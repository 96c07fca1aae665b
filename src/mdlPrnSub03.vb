' Writes the base-slab design part of a printed report. Output goes to the tagged text file
' PRINT03.PDT, where lines carry "$" directives naming PFM/PZK templates and three-digit tags
' followed by formatted values, plus several PZK drawing files made through CreatePzkFile. A first
' loop runs one or two load cases (常時, then 地震時 or 引き波時). For each case it prints loads, ground
' reaction and per-layer load formulas, and draws the load diagrams. Later blocks print combined
' section loads, the moment and shear tables, and the stress checks for the upper side and, when
' LB.NFhk = 1, the lower side. Sections run 1 to 3, and section 2 is skipped whenever LB.検討底版 = 0.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module mdlPrnSub03
    ''' <summary>
    ''' The text handle fno_txt stays open for the whole routine and is closed only at the end.
    ''' fno_pzk is reused for every drawing, so each PZK must be closed before the next
    ''' CreatePzkFile reassigns it.
    ''' </summary>
    Public Sub Print03()
        Dim fno_txt, fno_pzk As Integer
        Dim i, j, k, kk As Integer
        Dim pt As CPoint
        Dim rect As CRect
        Dim buf As String
        Dim x() As Double = New Double(4) {}
        Dim q3 As LEnum.enm荷重

        fno_txt = FreeFile()
        ' FreeFile supplies an unused file number, and OpenMode.Output replaces any existing
        ' PRINT03.PDT.
        FileOpen(fno_txt, APPPATH & "\Print\PRINT03.PDT", OpenMode.Output)
        PrintLine(fno_txt, "底版の設計")
        PrintLine(fno_txt, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        pt = New CPoint
        rect = New CRect
        Dim cnt_wak As Integer
        Dim d1 As Double
        Dim index As Integer
        Dim Wda As String
        Dim Wdb As String
        Dim Wdc As String
        Dim Wdd As String
        Dim dosou As Integer
        Dim DAN As Integer
        Dim Walfa As Double

        PrintLine(fno_txt, "$M0 底版の設計")
        PrintLine(fno_txt, "$1  1行.pfm")

        PrintLine(fno_txt, "$M1 設計荷重")
        PrintLine(fno_txt, "$0  0行.pfm")
        ' x(0) is used only for the ground reaction at 80. x(1) to x(3) are the three design
        ' sections that every later loop indexes with k or k + 1.
        For i = 0 To 3
            x(i) = LB.comp底版位置(i)
        Next

        ' With 検討パターン = 0 only cnt_wak = 0 runs; otherwise both cases run. cnt_wak also selects
        ' the column of Kjb.D3 read at 151 and 156.
        For cnt_wak = 0 To IIf(LB.検討パターン = 0, 0, 1)
            ' Builds the PFM name from 検討底版 and the pass. For example, 検討底版 = 1, パターン = 2 with
            ' 揚圧力考慮 on the second pass gives "LB_3023b"; every other combination ends in "a". The
            ' PZK names at 51 and 58 do not follow this suffix.
            buf = "LB_302"
            buf &= If(LB.検討底版 <> 0, "3", "2")
            If LB.検討パターン = 2 AndAlso LB.揚圧力考慮 AndAlso cnt_wak <> 0 Then
                buf &= "b"
            Else
                buf &= "a"
            End If
            If cnt_wak = 0 Then
                PrintLine(fno_txt, "$0  " & buf & ".PFM    LB_302a.PZK")
                ' This PZK handle is closed at 222 at the end of the same pass.
                fno_pzk = CreatePzkFile("LB_302a.pzk", "底版の設計 設計荷重 常時", 40, 20)
                PrintLine(fno_txt, "001 ａ）常時")
                PrintLine(fno_txt, "050 W=" & Format2(LB.上載荷重(LEnum.enm荷重.ekj常時), LB.fmt荷重))
                q3 = LEnum.enm荷重.ekj常時
                pt.y = 500
            Else
                PrintLine(fno_txt, "$0  " & buf & ".PFM    LB_302b.PZK")
                fno_pzk = CreatePzkFile("LB_302b.pzk", "底版の設計 設計荷重 地震時", 40, 20)
                PrintLine(fno_txt, "001 " & If(LB.検討パターン <> 2, "ｂ）地震時", "ｂ）引き波時"))
                ' パターン 2 uses the eja優先内部摩擦角 case, matching the "引き波時" heading at 60. Any other
                ' pattern uses 地震時.
                q3 = If(LB.検討パターン <> 2, LEnum.enm荷重.ekj地震時, LEnum.enm荷重.eja優先内部摩擦角)
                PrintLine(fno_txt, "050 W=" & Format2(LB.上載荷重(q3), LB.fmt荷重))
                pt.y = 500
            End If
            '
            '   底版に作用する土の重量など
            '
            index = 0
            ' index is a compact slot counter, not the section number. When 検討底版 = 0, k = 1 is
            ' skipped, so slot 0 maps to x(1) and slot 1 maps to x(3).
            For k = 0 To 2
                If LB.検討底版 = 0 AndAlso k = 1 Then Continue For
                LB.底版上載荷重2007(index, x(k + 1), q3)
                index += 1
            Next


            '
            '   地盤反力
            '
            Dim D3() As Double = New Double(4) {}
            ' Ground reaction is evaluated at all four positions and printed under tags 002 to
            ' 005. D3(4) is left unfilled.
            D3(0) = LB.地盤反力(x(0), q3)
            D3(1) = LB.地盤反力(x(1), q3)
            D3(2) = LB.地盤反力(x(2), q3)
            D3(3) = LB.地盤反力(x(3), q3)
            buf = "002 " & Format2(D3(0), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "003 " & Format2(D3(1), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "004 " & Format2(D3(2), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "005 " & Format2(D3(3), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "006 " & Format2(LB.上載荷重(q3), "##0.000")
            PrintLine(fno_txt, buf)
            buf = "007 " & Format2(LB.単重(3), "#0.00")
            PrintLine(fno_txt, buf)
            buf = "008 " & Format2(LB.単重(4), "#0.00")
            PrintLine(fno_txt, buf)
            buf = "009 " & Format2(LB.高さ(LEnum.enm高さ.etsRWLto盤上), "#0.000")
            PrintLine(fno_txt, buf)
            buf = "010 " & Format2(LB.盤重, "#0.00")
            PrintLine(fno_txt, buf)
            buf = "011 " & Format2(LB(LEnum.enm寸法.esz底版厚), "#0.00")
            PrintLine(fno_txt, buf)

            ' Ground-surface height relative to LB.潮位(2) at the three sections fills the even tags
            ' 020, 022 and 024. The odd tags between them are written at 156.
            buf = "020 " & Format2(LB.地表面高さ(x(1)) - LB.潮位(2), "#0.000")
            PrintLine(fno_txt, buf)
            buf = "022 " & Format2(LB.地表面高さ(x(2)) - LB.潮位(2), "#0.000")
            PrintLine(fno_txt, buf)
            buf = "024 " & Format2(LB.地表面高さ(x(3)) - LB.潮位(2), "#0.000")
            PrintLine(fno_txt, buf)

            ' Formula lines are tagged from 60 upward, with kk increasing by one per printed line
            ' and by two after each "=" total. For example, a q1 with one layer line uses tags 60,
            ' 61 and 62, so q2 starts at 64.
            kk = 60
            ' This prints two load formulas (q1, q2) when 検討底版 = 0 and three when 検討底版 = 1.
            For i = 0 To LB.検討底版 + 1
                ' For shape 2 with three sections, the middle load is printed only as the average
                ' of q1 and q3, and its layer terms are not listed.
                If LB.形状種類 = 2 AndAlso LB.検討底版 = 1 AndAlso i = 1 Then
                    Wda = "q2 = (q1 + q3) / 2"
                    buf = CStr2Keta(kk) & "  " & Wda
                    PrintLine(fno_txt, buf)
                    kk += 1
                Else
                    For j = 0 To CountDosou() - 1
                        ' These are reset for every layer so that terms from an earlier layer
                        ' never carry into the next line.
                        Wda = ""
                        Wdb = ""
                        Wdc = ""
                        Wdd = ""
                        If j = 0 Then
                            Wda = "q" & CStr(i + 1) & " = "
                            ' Walfa is not assigned anywhere else in this routine, so the factor
                            ' printed is whatever it holds after this call.
                            Call Cal_TeiJ(Walfa)
                            ' For shape 2 the first section's formula leaves out the surcharge
                            ' term that every other section starts with.
                            If LB.形状種類 = 2 AndAlso i = 0 Then
                                Wdb = ValToStr(LB(LEnum.enm寸法.esz底版厚), "0.00", 4) & "x" & ValToStr(Walfa, "#0.00", 5)
                            Else
                                Wdb = Format2(LB.上載荷重(q3), "##0.000") & " + " & ValToStr(LB(LEnum.enm寸法.esz底版厚), "0.00", 4) & "x" & ValToStr(Walfa, "#0.00", 5)
                            End If
                            buf = CStr2Keta(kk) & "  " & Wda & Wdb & Wdc & Wdd
                            PrintLine(fno_txt, buf)
                            kk += 1
                        End If
                        Wda = "   "
                        Wdb = ""
                        ' Each layer can contribute two height×unit-weight terms, read from
                        ' Kjb.D4H/D4T at index 1 and then index 0. Heights of 0.0001 or less are
                        ' treated as absent. Wdb is always empty here, so a line prints only when
                        ' at least one term exists.
                        If Kjb.D4H(i, j, 1) > 0.0001 Then Wdc = " + " & ValToStr(Kjb.D4H(i, j, 1), "#0.000", 6) & "x" & ValToStr(Kjb.D4T(i, j, 1), "#0.00", 5)
                        If Kjb.D4H(i, j, 0) > 0.0001 Then Wdd = " + " & ValToStr(Kjb.D4H(i, j, 0), "#0.000", 6) & "x" & ValToStr(Kjb.D4T(i, j, 0), "#0.00", 5)
                        If Wdb <> "" Or Wdd <> "" Or Wdc <> "" Then
                            buf = CStr2Keta(kk) & "  " & Wda & Wdb & Wdc & Wdd
                            PrintLine(fno_txt, buf)
                            kk += 1
                        End If


                    Next
                End If
                Wda = "   = "
                ' The total for formula i comes from Kjb.D3 for the current case and is not
                ' recomputed from the terms printed above.
                buf = CStr2Keta(kk) & "  " & Wda & ValToStr(Kjb.D3(i, cnt_wak), "###0.000", 8) & "   (kN/m$U2$Z)"
                PrintLine(fno_txt, buf)
                kk += 2
            Next

            ' Magnitudes are printed without sign. The third value uses index 検討底版 + 1, so when
            ' 検討底版 = 0 both 023 and 025 read Kjb.D3(1, cnt_wak).
            buf = "021 " & Format2(Math.Abs(Kjb.D3(0, cnt_wak)), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "023 " & Format2(Math.Abs(Kjb.D3(1, cnt_wak)), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "025 " & Format2(Math.Abs(Kjb.D3(LB.検討底版 + 1, cnt_wak)), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            Dim U_WARI(3) As Double
            ' Uplift is printed only for パターン 2 with 揚圧力考慮 on the non-常時 case. This is the same
            ' condition that picks the "b" suffix and draws diskLoad3 at 206.
            If LB.検討パターン = 2 AndAlso LB.揚圧力考慮 AndAlso q3 <> LEnum.enm荷重.ekj常時 Then
                U_WARI(1) = LB.揚圧力(x(1))
                U_WARI(2) = LB.揚圧力(x(2))
                U_WARI(3) = LB.揚圧力(x(3))
                buf = "031 " & Format2(U_WARI(1), LB.fmt荷重)
                PrintLine(fno_txt, buf)
                buf = "032 " & Format2(U_WARI(2), LB.fmt荷重)
                PrintLine(fno_txt, buf)
                buf = "033 " & Format2(U_WARI(3), LB.fmt荷重)
                PrintLine(fno_txt, buf)

            End If
            '
            '   底版合成荷重２の出力
            '
            Dim KBW(3) As Double
            ' KBW is indexed by section number (1 to 3) while index stays compact. With 検討底版 = 0,
            ' KBW(2) keeps its initial zero and tag 027 prints that zero.
            index = 0
            For i = 0 To 2
                If LB.検討底版 = 0 AndAlso i = 1 Then Continue For
                KBW(i + 1) = LB.底版合成荷重2007(index, x(i + 1), q3)
                index += 1
            Next i
            buf = "026 " & Format2(KBW(1), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "027 " & Format2(KBW(2), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            buf = "028 " & Format2(KBW(3), LB.fmt荷重)
            PrintLine(fno_txt, buf)
            ' The block outline is drawn 1000 units wide, and BlockSide returns the width L_MAX
            ' that the load diagrams reuse. Shifting pt.x right-aligns them: with L_MAX = 800,
            ' pt.x becomes 200 + 1000 − 800 = 400.
            pt.x = 200
            d1 = LB.形状標高(LEnum.enm標高.ehk盛土高) - LB.据付高()
            Dim L_MAX As Double
            Dim Ha As Double = 0
            rect.f(0, d1, LB(LEnum.enm寸法.esz全奥行), Ha)
            L_MAX = BlockSide(fno_pzk, pt, 1000, 1000, rect, LEnum.enm調整種類.eat右下, CType(4357, mdl構造体LB.enmDrawFlag))
            pt.x = pt.x + 1000 - L_MAX
            Dim qmax As Double
            ' qmax fixes the vertical scale of all four load diagrams in this pass.
            qmax = LB.荷重地盤max()
            ' The diagrams step down 1700 below the block and then 1000 each. The optional uplift
            ' diagram adds 1000 and then backs up 200, so the last diagram is 800 lower than
            ' without it.
            pt.y += 1700
            rect.f(0, 0, LB(LEnum.enm寸法.esz全奥行), qmax)
            diskLoad1(fno_pzk, pt, L_MAX, 700, rect, q3)
            pt.y += 1000
            rect.f(0, qmax, LB(LEnum.enm寸法.esz全奥行), 0)
            diskLoad2(fno_pzk, pt, L_MAX, 700, rect, q3)
            If LB.検討パターン = 2 AndAlso LB.揚圧力考慮 AndAlso q3 <> LEnum.enm荷重.ekj常時 Then
                pt.y += 1000
                rect.f(0, 0, LB(LEnum.enm寸法.esz全奥行), qmax)
                diskLoad3(fno_pzk, pt, L_MAX, 700, rect, q3)
                pt.y -= 200
            End If
            pt.y += 1000
            ' index is not reset here and continues from its value after the loop at 180. With
            ' 検討底版 = 1 these calls therefore use slots 3, 4 and 5.
            For k = 0 To 2
                If LB.検討底版 = 0 AndAlso k = 1 Then Continue For
                LB.底版上載荷重2007(index, x(k + 1), q3)
                index += 1
            Next
            Dim weit As Double
            ' weit is the magnitude of the surcharge at the full depth in slot 検討底版 + 1. The final
            ' diagram's range is shifted down by it, to −weit … qmax − weit.
            weit = Math.Abs(LB.底版上載荷重2007(LB.検討底版 + 1, LB(LEnum.enm寸法.esz全奥行), q3))
            rect.f(0, 0 - weit, LB(LEnum.enm寸法.esz全奥行), qmax - weit)
            diskLoad4(fno_pzk, pt, L_MAX, 700, rect, q3)
            FileClose(fno_pzk)
        Next
        Dim qsum_m(5) As Double
        Dim pmoment(5) As Double
        ' Combined section loads are printed only when a second load case exists. パターン 2 uses
        ' templates 313/314 and other patterns use 310/311.
        If LB.検討パターン > 0 Then
            If LB.検討パターン = 2 Then
                PrintLine(fno_txt, "$1  LB_313.PFM")
            Else
                PrintLine(fno_txt, "$1  LB_310.PFM")
            End If
            '
            '断面ごとの計算
            kk = 0
            ' kk numbers the printed sections compactly while k is the real section. It is both
            ' the slot for 底版合成荷重2007 and the index of the circled-number label.
            For k = 1 To 3
                If LB.検討底版 = 0 AndAlso k = 2 Then Continue For
                qsum_m(0) = LB.底版合成荷重2007(kk, x(k), LEnum.enm荷重.ekj常時)
                qsum_m(1) = LB.底版合成荷重2007(kk, x(k), If(LB.検討パターン <> 2, LEnum.enm荷重.ekj地震時, LEnum.enm荷重.eja優先内部摩擦角))
                ' The seismic value is divided by 1.5 except under パターン 2, which compares it as
                ' is. For example, 30 becomes 20. It is then rounded to 0.001 when Marume_Sw = 1.
                If LB.検討パターン = 2 Then qsum_m(3) = qsum_m(1) Else qsum_m(3) = qsum_m(1) / 1.5
                If Marume_Sw = 1 Then qsum_m(3) = Marume.funMarume(qsum_m(3), 0.001, 0)
                ' pmoment keeps the larger signed value, while the judgment printed at 245
                ' compares magnitudes.
                pmoment(kk) = If(qsum_m(0) > qsum_m(3), qsum_m(0), qsum_m(3))
                If LB.検討パターン = 2 Then PrintLine(fno_txt, "$0  LB_314.PFM") Else PrintLine(fno_txt, "$0  LB_311.PFM")
                ' Mid takes the character at kk + 1, so labels stay consecutive (① ②) even when
                ' section 2 is skipped.
                PrintLine(fno_txt, "001 断面" & Mid("①②③④⑤", kk + 1, 1))
                PrintLine(fno_txt, "002 " & Format2(qsum_m(0), LB.fmt荷重))
                PrintLine(fno_txt, "003 " & Judgment(Math.Abs(qsum_m(0)), Math.Abs(qsum_m(3))))
                PrintLine(fno_txt, "004 " & Format2(qsum_m(1), LB.fmt荷重))
                PrintLine(fno_txt, "005 " & Format2(qsum_m(3), LB.fmt荷重))
                kk += 1
            Next k

            PrintLine(fno_txt, "$0  LB_312.PFM")
            '
            'メイン図
            PrintLine(fno_txt, "$0  2行.pfm")
            PrintLine(fno_txt, "$M1 曲げモーメント及びせん断力")
            ' The moment/shear template is LB_315 for NFhk = 0, and otherwise 315B or 315C
            ' depending on 扶壁二枚単純ばりSw. All three share the LB_315 drawing created at 278.
            If LB.NFhk = 0 Then                                                 '旧設計水平震度法 
                PrintLine(fno_txt, "00  下側")
                PrintLine(fno_txt, "$0  LB_315.PFM      LB_315.PZK")
            ElseIf LB.扶壁二枚単純ばりSw <> 1 Then                             'NFhk=1  
                PrintLine(fno_txt, "00  上側")
                PrintLine(fno_txt, "$0  LB_315B.PFM     LB_315.PZK")
            Else                                                                '扶壁二枚が単純ばり
                PrintLine(fno_txt, "00  上側")
                PrintLine(fno_txt, "$0  LB_315C.PFM     LB_315.PZK")
            End If
        Else
            'メイン図
            PrintLine(fno_txt, "$0  2行.pfm")
            PrintLine(fno_txt, "$M1 曲げモーメント及びせん断力")
            If LB.NFhk = 0 Then                                                 '旧設計水平震度法 
                PrintLine(fno_txt, "$1  LB_315.PFM      LB_315.PZK")
            ElseIf LB.扶壁二枚単純ばりSw <> 1 Then                             'NFhk=1  
                PrintLine(fno_txt, "$1  LB_315B.PFM     LB_315.PZK")
            Else                                                                '扶壁二枚が単純ばり
                PrintLine(fno_txt, "$1  LB_315C.PFM     LB_315.PZK")
            End If
        End If
        ' The moment/shear drawing is written for every pattern and closed right after figureF31.
        fno_pzk = CreatePzkFile("LB_315.pzk", "底版の設計 曲げモーメント及びせん断図", 40, 18)
        pt.x = 200 : pt.y = 100 : rect.f(0, 1000, 1000, 0)
        '
        'メイン図 曲げモーメント図
        figureF31(fno_pzk, pt, 1200, 1200, rect)
        FileClose(fno_pzk)

        ' The section table opens with a "$H" line naming its template and closes with a bare "$H"
        ' after the loop. NFhk = 0 prints load, length, moment and shear.
        If LB.NFhk = 0 Then                        '旧設計水平震度
            PrintLine(fno_txt, "$0  LB_320.PFM")
            PrintLine(fno_txt, "$H  LB_320.PFM")
            kk = 0
            For k = 1 To 3
                If LB.検討底版 = 0 AndAlso k = 2 Then Continue For
                PrintLine(fno_txt, "$0  LB_321.PFM")
                PrintLine(fno_txt, "001 断面" & Mid("①②③④⑤", kk + 1, 1))
                PrintLine(fno_txt, "002 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekf荷重), LB.fmt荷重))
                PrintLine(fno_txt, "003 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekf長さ), LB.fmt寸法))
                PrintLine(fno_txt, "004 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekfモーメント), LB.fmt荷重))
                PrintLine(fno_txt, "005 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekfせん断力), LB.fmt荷重))
                kk += 1
            Next
            PrintLine(fno_txt, "$H")
        Else                                       'NFhk=1
            ' The NFhk = 1 table prints overhang length and spacing instead of a single length,
            ' and adds the 海-side moment and shear.
            PrintLine(fno_txt, "$0  LB_320B.PFM")  '断面寸法及び荷重  上側
            PrintLine(fno_txt, "$H  LB_320B.PFM")
            kk = 0
            For k = 1 To 3
                If LB.検討底版 = 0 AndAlso k = 2 Then Continue For
                PrintLine(fno_txt, "$0  LB_321B.PFM")   '断面寸法及び荷重  上側
                PrintLine(fno_txt, "001 断面" & Mid("①②③④⑤", kk + 1, 1))
                PrintLine(fno_txt, "002 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekf荷重), LB.fmt荷重))
                PrintLine(fno_txt, "003 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekf張出長), LB.fmt寸法))
                PrintLine(fno_txt, "004 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekf扶壁間隔), LB.fmt寸法))
                PrintLine(fno_txt, "005 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekfモーメント), LB.fmt荷重))
                PrintLine(fno_txt, "006 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekfせん断力), LB.fmt荷重))
                PrintLine(fno_txt, "007 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekfモーメント海), LB.fmt荷重))
                PrintLine(fno_txt, "008 " & Format2(LB.comp検討底版(k, mdltypedef.enm検討前壁.ekfせん断力海), LB.fmt荷重))
                kk += 1
            Next k
            PrintLine(fno_txt, "$H")
        End If
        ' SW_TAU0 = 1 picks the LB_330 template. SW_TAU0 also decides whether the τ0 allowable
        ' (tag 004) and tags 26 and 27 of each section block are printed.
        If SW_TAU0 = 1 Then
            PrintLine(fno_txt, "$1  LB_330.PFM      LB_330.PZK")
        Else
            PrintLine(fno_txt, "$1  LB_331.PFM      LB_330.PZK")
        End If
        ' The stress legend drawing is fixed geometry (figureF32 plus a root symbol) and does not
        ' depend on the load cases.
        fno_pzk = CreatePzkFile("LB_330.PZK", "底版の設計 応力度計算（凡例）", 40, 15)
        pt.x = 100 : pt.y = 300 : rect.f(0, 1000, 2000, 0)
        figureF32(fno_pzk, pt, 4000, 1200, rect)
        pt.x = 600 : pt.y = 3300
        SymbolSqrt(fno_pzk, pt, 800, 120)
        FileClose(fno_pzk)
        ' The stress table template ends in C when a middle section exists and B otherwise. It
        ' uses 240 when τ0 is checked and 241 when it is not.
        If LB.検討底版 <> 0 Then
            If SW_TAU0 = 1 Then PrintLine(fno_txt, "$1  LB_240C.PFM") Else PrintLine(fno_txt, "$1  LB_241C.PFM")
        Else
            If SW_TAU0 = 1 Then PrintLine(fno_txt, "$1  LB_240B.PFM") Else PrintLine(fno_txt, "$1  LB_241B.PFM")
        End If
        If LB.NFhk = 1 Then
            PrintLine(fno_txt, "010 《 上 側 》")
        End If
        ' Allowable stresses print in the order 4, 1, 2, then 3 when τ0 applies, under tags 001 to
        ' 004.
        PrintLine(fno_txt, "001 " & Format2(LB.許容応力度(4), "   ##0.0  "))
        PrintLine(fno_txt, "002 " & Format2(LB.許容応力度(1), "   ##0.0  "))
        PrintLine(fno_txt, "003 " & Format2(LB.許容応力度(2), "  ##0.00  "))
        If SW_TAU0 = 1 Then
            PrintLine(fno_txt, "004 " & Format2(LB.許容応力度(3), "  ##0.00  "))
        End If
        Dim Kajyu As Double
        ' k counts printed sections, and each takes a block of 20 tags starting at k*20 + 11. For
        ' example, the second printed section uses tags 031 to 047, and "000 " pads the tag to
        ' three digits plus a space.
        k = 0
        For kk = 1 To 3
            If LB.検討底版 = 0 AndAlso kk = 2 Then Continue For

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfモーメント)
            PrintLine(fno_txt, Format(k * 20 + 11, "000 ") & Format2(Kajyu, "#####.000  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfせん断力)
            PrintLine(fno_txt, Format(k * 20 + 12, "000 ") & Format2(Kajyu, "#####.000  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf単位巾)
            PrintLine(fno_txt, Format(k * 20 + 13, "000 ") & Format2(Kajyu, "   ######  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf版厚)
            PrintLine(fno_txt, Format(k * 20 + 14, "000 ") & Format2(Kajyu, "   ####.0  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfかぶり)
            PrintLine(fno_txt, Format(k * 20 + 15, "000 ") & Format2(Kajyu, "   ####.0  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf有効高)
            PrintLine(fno_txt, Format(k * 20 + 16, "000 ") & Format2(Kajyu, "   ####.0  "))

            ' The rebar arrays are indexed by the compact k, while comp検討底版 takes the section
            ' number kk.
            DAN = LB.底版鉄筋種別(k, 0)
            dosou = LB.底版鉄筋種別(k, 1)
            ' The larger type code goes in DAN. One bar name is printed when both codes match or
            ' the smaller is below 1, and two names otherwise. For example, codes (3, 5) become
            ' DAN = 5, dosou = 3, and two names are printed.
            If DAN < dosou Then
                DAN = LB.底版鉄筋種別(k, 1)
                dosou = LB.底版鉄筋種別(k, 0)
            End If
            If DAN = dosou OrElse dosou < 1 Then
                buf = 鉄筋径(DAN, LEnum.eti鉄筋Info.呼称) & "  "
            Else
                buf = 鉄筋径(DAN, LEnum.eti鉄筋Info.呼称) & "  " & 鉄筋径(dosou, LEnum.eti鉄筋Info.呼称) & "  "
            End If
            buf = Format(k * 20 + 17, "000 ") & buf
            PrintLine(fno_txt, buf)
            PrintLine(fno_txt, Format(k * 20 + 18, "000 ") & Format2(LB.底版鉄筋ピッチ(k), "    ####0  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf断面積)
            PrintLine(fno_txt, Format(k * 20 + 19, "000 ") & Format2(Kajyu, "   ###.00  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf鉄筋比)
            PrintLine(fno_txt, Format(k * 20 + 20, "000 ") & Format2(Kajyu, " #0.00000  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf中立軸比)
            PrintLine(fno_txt, Format(k * 20 + 21, "000 ") & Format2(Kajyu, " #0.00000  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfj)
            PrintLine(fno_txt, Format(k * 20 + 22, "000 ") & Format2(Kajyu, " #0.00000  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfσs)
            PrintLine(fno_txt, Format(k * 20 + 23, "000 ") & Format2(Kajyu, "   ###0.0  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfσc)
            PrintLine(fno_txt, Format(k * 20 + 24, "000 ") & Format2(Kajyu, "   ###0.0  "))

            Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfτc)
            PrintLine(fno_txt, Format(k * 20 + 25, "000 ") & Format2(Kajyu, "   ##0.00  "))

            If SW_TAU0 = 1 Then
                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf周長)
                PrintLine(fno_txt, Format(k * 20 + 26, "000 ") & Format2(Kajyu, "   ###.00  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfτ0)
                PrintLine(fno_txt, Format(k * 20 + 27, "000 ") & Format2(Kajyu, "   ##0.00  "))
            End If
            k += 1
        Next kk
        ' Under NFhk = 1 a second stress table repeats the same tag layout for the lower side. It
        ' restarts k at 0 and reads the 海 values and the 下側 rebar arrays.
        If LB.NFhk = 1 Then
            If LB.検討底版 <> 0 Then
                If SW_TAU0 = 1 Then PrintLine(fno_txt, "$1  LB_240C.PFM") Else PrintLine(fno_txt, "$1  LB_241C.PFM")
            Else
                If SW_TAU0 = 1 Then PrintLine(fno_txt, "$1  LB_240B.PFM") Else PrintLine(fno_txt, "$1  LB_241B.PFM")
            End If
            PrintLine(fno_txt, "010 《 下 側 》")
            PrintLine(fno_txt, "001 " & Format2(LB.許容応力度(4), "   ##0.0  "))
            PrintLine(fno_txt, "002 " & Format2(LB.許容応力度(1), "   ##0.0  "))
            PrintLine(fno_txt, "003 " & Format2(LB.許容応力度(2), "  ##0.00  "))
            If SW_TAU0 = 1 Then PrintLine(fno_txt, "004 " & Format2(LB.許容応力度(3), "  ##0.00  "))

            k = 0
            For kk = 1 To 3
                If LB.検討底版 = 0 AndAlso kk = 2 Then Continue For

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfモーメント海)
                PrintLine(fno_txt, Format(k * 20 + 11, "000 ") & Format2(Kajyu, "#####.000  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfせん断力海)
                PrintLine(fno_txt, Format(k * 20 + 12, "000 ") & Format2(Kajyu, "#####.000  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf単位巾海)
                PrintLine(fno_txt, Format(k * 20 + 13, "000 ") & Format2(Kajyu, "   ######  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf版厚海)
                PrintLine(fno_txt, Format(k * 20 + 14, "000 ") & Format2(Kajyu, "   ####.0  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfかぶり海)
                PrintLine(fno_txt, Format(k * 20 + 15, "000 ") & Format2(Kajyu, "   ####.0  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf有効高海)
                PrintLine(fno_txt, Format(k * 20 + 16, "000 ") & Format2(Kajyu, "   ####.0  "))

                DAN = LB.底版鉄筋種別下側(k, 0)
                dosou = LB.底版鉄筋種別下側(k, 1)
                If DAN < dosou Then
                    DAN = LB.底版鉄筋種別下側(k, 1)
                    dosou = LB.底版鉄筋種別下側(k, 0)
                End If
                If DAN = dosou OrElse dosou < 1 Then
                    buf = 鉄筋径(DAN, LEnum.eti鉄筋Info.呼称) & "  "
                Else
                    buf = 鉄筋径(DAN, LEnum.eti鉄筋Info.呼称) & "  " & 鉄筋径(dosou, LEnum.eti鉄筋Info.呼称) & "  "
                End If
                buf = Format(k * 20 + 17, "000 ") & buf
                PrintLine(fno_txt, buf)
                PrintLine(fno_txt, Format(k * 20 + 18, "000 ") & Format2(LB.底版鉄筋ピッチ下側(k), "    ####0  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf断面積海)
                PrintLine(fno_txt, Format(k * 20 + 19, "000 ") & Format2(Kajyu, "   ###.00  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf鉄筋比海)
                PrintLine(fno_txt, Format(k * 20 + 20, "000 ") & Format2(Kajyu, " #0.00000  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf中立軸比海)
                PrintLine(fno_txt, Format(k * 20 + 21, "000 ") & Format2(Kajyu, " #0.00000  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfj海)
                PrintLine(fno_txt, Format(k * 20 + 22, "000 ") & Format2(Kajyu, " #0.00000  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfσs海)
                PrintLine(fno_txt, Format(k * 20 + 23, "000 ") & Format2(Kajyu, "   ###0.0  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfσc海)
                PrintLine(fno_txt, Format(k * 20 + 24, "000 ") & Format2(Kajyu, "   ###0.0  "))

                Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfτc海)
                PrintLine(fno_txt, Format(k * 20 + 25, "000 ") & Format2(Kajyu, "   ##0.00  "))

                If SW_TAU0 = 1 Then
                    Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekf周長海)
                    PrintLine(fno_txt, Format(k * 20 + 26, "000 ") & Format2(Kajyu, "   ###.00  "))

                    Kajyu = LB.comp検討底版(kk, mdltypedef.enm検討前壁.ekfτ0海)
                    PrintLine(fno_txt, Format(k * 20 + 27, "000 ") & Format2(Kajyu, "   ##0.00  "))
                End If
                k += 1
            Next kk
        End If
        ' Every PZK handle was closed where it was used, so only the text file remains open here.
        FileClose(fno_txt)
    End Sub
End Module
