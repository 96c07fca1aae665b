' Writes the text file Print\PRINT03G.PDT under APPPATH as a stream of directives and tagged
' values. Lines starting with "$M0" or "$M1" carry titles, "$0" and "$1" lines name a .PFM form
' (often paired with a .PZK drawing file), and the other lines carry a two- or three-digit tag
' followed by a formatted value. A first loop runs once or twice over load cases, printing load
' expressions, factors and ground reactions per section. In the same loop it draws load diagrams
' into PZK files, each opened with CreatePzkFile and closed with FileClose within the same pass.
' It then prints section forces, material values and member check tables per section, once or,
' when LB.NFhk is non-zero, for both bar sides (LR = 0 and 1). Almost every value is read from
' Kjb, LB or Zr arrays indexed by section, load case and side; the method itself selects forms,
' formats numbers and computes only a few maxima and one ratio.
Option Strict Off
Option Explicit On
Partial Module mdlPrnSub03
    Public Sub Print03G()
        Dim sKijyun As String
        Dim sValue As String
        Dim sValue1 As String
        Dim sValue2 As String
        ' In VB.NET every name in this Dim is an Integer. Kst and J are reused with different
        ' meanings: in the load part Kst is the load case (0 prints the 常時 heading) and J the
        ' section, while in the section-force and member parts Kst becomes the section index and
        ' PtKst the load case.
        Dim J, Dosou, ptn, Kst, PtKst As Integer
        ' Ofst is the drawing origin handed to BlockSide and the diskLoad routines. Its y value is
        ' increased between diagrams and reset when a new PZK file is started.
        Dim Ofst As New CPoint
        ' ZOfst holds the file number of the main .PDT output, not an offset. Every
        ' PrintLine(ZOfst, ...) in this method appends to that file until the FileClose at the
        ' very end.
        Dim ZOfst As Integer
        Dim wRect As New CRect
        Dim DEn(5) As Double
        Dim DEn2(5) As Double
        Dim repmm As String
        Dim M As Double
        Dim C_G As Double
        Dim HW As Double
        Dim T_ As Double
        Dim Wa As Double
        Dim Prn03G_pstxt As String
        Dim Prn03G_spstxt As String
        Dim pzk As Integer
        Dim Kaj As enm荷重
        Dim LR As Integer
        Dim ILp As Integer
        ' Only fck(0,0), fck(0,1) and fck(1,0) are ever filled, each time from LB.GbC just before
        ' a shear table. Those tables read fck(0, PtKst) or fck(1, 0).
        Dim fck(2, 2) As Double '//2006/12/15 ADD
        Dim Wmax As Double
        Dim Gcl As Double
        Dim Tk1, Tk2 As Integer

        ' FreeFile supplies a file number not currently in use. The main output stays open for the
        ' whole method while PZK files are opened and closed around it.
        ZOfst = FreeFile()
        ' OpenMode.Output creates the file or truncates an existing one, so each run rewrites
        ' PRINT03G.PDT from the start.
        FileOpen(ZOfst, APPPATH & "\Print\PRINT03G.PDT", OpenMode.Output)

        ' The first two lines are the chapter title and a time stamp that DateTimeforPrn2 builds
        ' from the data file name with its extension stripped; no directive comes before them.
        Call PrintLine(ZOfst, "底版の設計")
        Call PrintLine(ZOfst, mdlCalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        '---------------------------------------------------------------------------------------------------------
        Call PrintLine(ZOfst, "$M0 底版の設計")             '＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝★
        ' The $M0 and $M1 lines carry the chapter title and the 設計荷重 subtitle, and the $1 and $0
        ' lines between them name .pfm forms.
        Call PrintLine(ZOfst, "$1  1行.pfm")
        Call PrintLine(ZOfst, "$M1 設計荷重")               '＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝★
        Call PrintLine(ZOfst, "$0  1行.pfm")
        '---------------------------------------------------------------------------------------------------------
        ptn = IIf(LB.検討パターン = 0, 0, 1)
        ' ptn is 0 when 検討パターン is 0, so only the 常時 case (Kst = 0) is printed. Any other value
        ' gives a second pass with Kst = 1, labelled 地震時 or 引き波時.
        For Kst = 0 To ptn
            '//2005'07'29 追加 S----------------------------------------------------

            If LB.GnTei = 0 Then
                ' The form name is built from three switches: LG_302 or LG_304 by GnTei, then "2"
                ' or "3" by 検討底版, then "A" or "B" by Kst. For example, GnTei = 0, 検討底版 = 1 and Kst
                ' = 1 give "LG_3023B", and with K2007Sw = 1 the directive names "LG_3023BC.PFM".
                Prn03G_pstxt = "LG_302"
            Else
                Prn03G_pstxt = "LG_304"
            End If
            Prn03G_pstxt += IIf(LB.検討底版 = 0, "2", "3")
            Prn03G_pstxt += IIf(Kst = 0, "A", "B")

            If Kst = 0 Then
                If LB.K2007Sw = 1 Then
                    ' The PZK name written here is the same one CreatePzkFile creates just below.
                    ' It stays LG_302A.PZK whichever form variant is chosen.
                    Call PrintLine(ZOfst, "$0  " & Prn03G_pstxt & "C" & ".PFM" & "    LG_302A.PZK")
                Else
                    Call PrintLine(ZOfst, "$0  " & Prn03G_pstxt & ".PFM" & "    LG_302A.PZK")
                End If
                ' pzk receives the file number returned by CreatePzkFile. Every diagram call of
                ' this pass and the FileClose at the end of the pass use it.
                pzk = CreatePzkFile("LG_302A.PZK", "底版の設計 設計荷重 常時", 40, 20)
                Call PrintLine(ZOfst, "001 a) 常  時")
                ' W is 上載荷重 for the 常時 case, formatted with LB.fmt荷重. Kaj is set to the same case
                ' so the later diagram calls receive it.
                Call PrintLine(ZOfst, "050 W=" & MdlString01.Format2(LB.上載荷重(enm荷重.ekj常時), LB.fmt荷重))
                Kaj = enm荷重.ekj常時
                ' Drawings for this case start at y = 400. The block after the tables moves y to
                ' 2000 before the first load diagram.
                Ofst.y = 400
            Else
                If LB.K2007Sw = 1 Then
                    Call PrintLine(ZOfst, "$0  " & Prn03G_pstxt & "C" & ".PFM" & "    LG_302B.PZK")
                Else
                    Call PrintLine(ZOfst, "$0  " & Prn03G_pstxt & ".PFM" & "    LG_302B.PZK")
                End If
                pzk = CreatePzkFile("LG_302B.PZK", "底版の設計 設計荷重 地震時", 40, 20)
                ' The second case is headed b) 地震時 unless 検討パターン is 2, when it is headed b) 引き波時.
                Call PrintLine(ZOfst, "001 " & If(LB.検討パターン <> 2, "b) 地震時", "b) 引き波時"))
                ' Kaj becomes 32 unless 検討パターン is 2, when it becomes 64, matching the heading
                ' above. With Option Strict Off the Integer converts implicitly to enm荷重. The
                ' value indexes 上載荷重 for W and is passed to diskLoad2G and the later diagram
                ' routines.
                Kaj = If(LB.検討パターン <> 2, 32, 64)

                Call PrintLine(ZOfst, "050 W=" & MdlString01.Format2(LB.上載荷重(Kaj), LB.fmt荷重))
                Ofst.y = 400
            End If

            '//2005'07'29 追加 E----------------------------------------------------
            '-- ＧI = f(wi) --
            ILp = 2
            ' The loop covers 検討底版 + 2 sections. ILp is the running tag of these expression lines:
            ' it starts at 2, rises by 1 for each component line and by 2 after each total. For
            ' 検討底版 = 0 with one component line per section, section 1 uses tags 02 and 03, section
            ' 2 uses 05 and 06, and tag 04 is never written.
            For J = 0 To LB.検討底版 + 1

                ' With 形状種類 = 2 and 検討底版 = 1, the middle section (J = 1) is not built from layers.
                ' A single line states that D2 is the mean of D1 and D3, and the total printed
                ' after it still comes from Kjb.D3(1, Kst).
                If LB.形状種類 = 2 AndAlso LB.検討底版 = 1 AndAlso J = 1 Then
                    sKijyun = "D2 = (D1 + D3) / 2"
                    repmm = CStr2Keta(ILp) & "  " & sKijyun
                    Call PrintLine(ZOfst, repmm)
                    ILp += 1
                Else
                    ' One line is printed per layer counted by CountDosou. Only layer 0 carries
                    ' the "Dn = " prefix and the slab term (底版厚 times a unit weight). Later layers
                    ' are indented with three spaces and show only their D4H x D4T terms.
                    For Dosou = 0 To CountDosou() - 1
                        sKijyun = ""
                        sValue = ""
                        sValue2 = ""
                        sValue1 = ""


                        If Dosou = 0 Then
                            sKijyun = "D" & CStr(J + 1) & " = "
                            If LB.GnTei = 0 Then
                                ' Wa has no other assignment in this method, so the unit weight
                                ' printed is whatever Cal_TeiJ leaves in it. With GnTei = 1 the
                                ' value is taken from LB.単重(1) instead.
                                Cal_TeiJ(Wa)
                                sValue = ValToStr(LB(enm寸法.esz底版厚), "0.00", 4) & "x" & MdlString01.ValToStr(Wa, "#0.00", 5)
                            Else
                                sValue = ValToStr(LB(enm寸法.esz底版厚), "0.00", 4) & "x" & MdlString01.ValToStr(LB.単重(1), "#0.00", 5)
                            End If
                        Else
                            sKijyun = "   "
                            sValue = ""
                        End If
                        ' D4H terms of 0.0001 or less are treated as absent. The index 1 term is
                        ' placed before the index 0 term on the line.
                        If Kjb.D4H(J, Dosou, 1) > 0.0001 Then
                            sValue1 = " + " & MdlString01.ValToStr(Kjb.D4H(J, Dosou, 1), "#0.000", 6) & "x" & MdlString01.ValToStr(Kjb.D4T(J, Dosou, 1), "#0.00", 5)
                        End If
                        If Kjb.D4H(J, Dosou, 0) > 0.0001 Then
                            sValue2 = " + " & MdlString01.ValToStr(Kjb.D4H(J, Dosou, 0), "#0.000", 6) & "x" & MdlString01.ValToStr(Kjb.D4T(J, Dosou, 0), "#0.00", 5)
                        End If
                        ' A layer line is printed only when it has content. A layer after the
                        ' first whose two D4H values are both 0.0001 or less produces no line and
                        ' does not use up a tag.
                        If sValue <> "" Or sValue2 <> "" Or sValue1 <> "" Then
                            repmm = CStr2Keta(ILp) & "  " & sKijyun & sValue & sValue1 & sValue2
                            Call PrintLine(ZOfst, repmm)
                            ILp += 1
                        End If
                    Next
                End If
                ' After its component lines, each section gets a total line "   = value" from
                ' Kjb.D3 for the current case.
                sKijyun = "   = "
                repmm = CStr2Keta(ILp) & "  " & sKijyun & MdlString01.ValToStr(Kjb.D3(J, Kst), "###0.000", 8)
                Call PrintLine(ZOfst, repmm)
                ' The step of 2 leaves one tag unused between a section's total and the next
                ' section's first line.
                ILp += 2
            Next

            ' Each section takes four tags, 24 + J*4 through 24 + J*4 + 3, holding D3, RA, wA in
            ' parentheses, and Pe. For J = 2 that is tags 32 to 35.
            For J = 0 To LB.検討底版 + 1
                repmm = Format(24 + J * 4 + 0, "00  ") & MdlString01.ValToStr(Kjb.D3(J, Kst), "###0.000", 8)
                Call PrintLine(ZOfst, repmm)
                '＊＊wi = Gwi * 100     2002.03.07
                repmm = Format(24 + J * 4 + 1, "00  ") & MdlString01.ValToStr(Kjb.RA(J, Kst), "##0.000", 7)
                Call PrintLine(ZOfst, repmm)
                '//2005'08'04 変更
                If LB.形状種類 <> 2 OrElse J <> 0 Then
                    ' For 形状種類 = 2 the first section shows (0.000) in place of its wA value; every
                    ' other case prints Kjb.wA.
                    repmm = Format(24 + J * 4 + 2, "00  ") & "(" & Format(Kjb.wA(J, Kst), "0.000") & ")"
                    Call PrintLine(ZOfst, repmm)
                Else
                    repmm = Format(24 + J * 4 + 2, "00  ") & "(" & Format(0, "0.000") & ")"
                    Call PrintLine(ZOfst, repmm)
                End If
                '//2005'08'04 変更
                repmm = Format(24 + J * 4 + 3, "00  ") & MdlString01.ValToStr(Kjb.Pe(J, Kst), "###0.000", 8)
                Call PrintLine(ZOfst, repmm)
            Next

            ' Only the 常時 pass prints these values: index 1 of GfJ, GfH, GfW and GfF at tags 41,
            ' 42, 43 and 64, and Ps for each section at 44 + J.
            If Kst = 0 Then
                repmm = "41  " & MdlString01.ValToStr(LB.GfJ(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "42  " & MdlString01.ValToStr(LB.GfH(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "43  " & MdlString01.ValToStr(LB.GfW(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "64  " & MdlString01.ValToStr(LB.GfF(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)

                For J = 0 To LB.検討底版 + 1
                    repmm = Format(44 + J, "00  ") & MdlString01.ValToStr(Kjb.Ps(J, Kst), "###0.000", 8)
                    Call PrintLine(ZOfst, repmm)
                Next
            End If

            '----- 地盤反力 -----
            If Kst = 0 Then
                ' Tags 50 to 52 take 荷重地盤反力 at indexes 1, 0 and 2, in that order. The second pass
                ' always reads the ekj地震時 row, whichever heading Kaj selected.
                repmm = "50  " & MdlString01.ValToStr(LB.荷重地盤反力(1, enm荷重.ekj常時), "##0.000", 7)
                Call PrintLine(ZOfst, repmm)
                repmm = "51  " & MdlString01.ValToStr(LB.荷重地盤反力(0, enm荷重.ekj常時), "##0.000", 7)
                Call PrintLine(ZOfst, repmm)
                repmm = "52  " & MdlString01.ValToStr(LB.荷重地盤反力(2, enm荷重.ekj常時), "0.000", 5)
                Call PrintLine(ZOfst, repmm)
            Else
                repmm = "50  " & MdlString01.ValToStr(LB.荷重地盤反力(1, enm荷重.ekj地震時), "##0.000", 7)
                Call PrintLine(ZOfst, repmm)
                repmm = "51  " & MdlString01.ValToStr(LB.荷重地盤反力(0, enm荷重.ekj地震時), "##0.000", 7)
                Call PrintLine(ZOfst, repmm)
                repmm = "52  " & MdlString01.ValToStr(LB.荷重地盤反力(2, enm荷重.ekj地震時), "0.000", 5)
                Call PrintLine(ZOfst, repmm)
            End If
            ' Tags 53 and 54 give the first comp底版位置 entry and RA of section 0 for every pass.
            repmm = "53  " & MdlString01.ValToStr(LB.comp底版位置(1), "0.000", 5)
            Call PrintLine(ZOfst, repmm)
            repmm = "54  " & MdlString01.ValToStr(Kjb.RA(0, Kst), "##0.000", 7)
            Call PrintLine(ZOfst, repmm)
            ' The second position and RA of section 1 (tags 55 and 56) are added only when 検討底版 is
            ' 1.
            If LB.検討底版 = 1 Then
                repmm = "55  " & MdlString01.ValToStr(LB.comp底版位置(2), "0.000", 5)
                Call PrintLine(ZOfst, repmm)
                repmm = "56  " & MdlString01.ValToStr(Kjb.RA(1, Kst), "##0.000", 7)
                Call PrintLine(ZOfst, repmm)
            End If

            '------地盤面－－－－
            If LB.GnTei = 1 Then
                ' With GnTei = 1, tags 60 to 62 and 70 are added. wF is read at the fixed indexes
                ' (0,1) and (0,0), so both passes print the same wF values, while tag 70 shows wA
                ' of section 0 for the current pass.
                repmm = "60  " & MdlString01.ValToStr(LB.単重(2), "#0.0", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "61  " & MdlString01.ValToStr(Kjb.wF(0, 1), "#0.000", 6)
                Call PrintLine(ZOfst, repmm)
                repmm = "62  " & MdlString01.ValToStr(Kjb.wF(0, 0), "##0.000", 7)
                Call PrintLine(ZOfst, repmm)
                repmm = "70  " & MdlString01.ValToStr(Kjb.wA(0, Kst), "##0.000", 8)
                Call PrintLine(ZOfst, repmm)
            End If

            '-----------------------------------------------------------------------------------------------------------------------------------
            If LB.K2007Sw = 1 Then
                '///////////////   LG_302E.PFM   //////////////////
                If Kst = 0 Then
                    ' With K2007Sw = 1 a second form follows. It is paired with LG_302C.PZK for 常時
                    ' or LG_302D.PZK for the second case, which are the files created further down
                    ' for the second set of diagrams. The 常時 form is the E variant when 揚圧力考慮G is
                    ' set and the D variant otherwise.
                    If LB.揚圧力考慮G = True Then
                        Call PrintLine(ZOfst, "$0  " & Prn03G_pstxt & "E" & ".PFM" & "    LG_302C.PZK")
                    Else
                        Call PrintLine(ZOfst, "$0  " & Prn03G_pstxt & "D" & ".PFM" & "    LG_302C.PZK")
                    End If
                Else
                    Call PrintLine(ZOfst, "$0  " & Prn03G_pstxt & "D" & ".PFM" & "    LG_302D.PZK")
                End If
                ' Each section gets Pu at tag 70 + J, Dv at 80 + J and Df at 90 + J; with three
                ' sections these are tags 70-72, 80-82 and 90-92.
                For J = 0 To LB.検討底版 + 1
                    repmm = Format(70 + J, "00  ") & MdlString01.ValToStr(Kjb.Pu(J, Kst), "###0.000", 8)
                    Call PrintLine(ZOfst, repmm)             'PU
                Next

                For J = 0 To LB.検討底版 + 1
                    repmm = Format(80 + J, "00  ") & MdlString01.ValToStr(Kjb.Dv(J, Kst), "###0.000", 8)
                    Call PrintLine(ZOfst, repmm)             'DV
                Next

                For J = 0 To LB.検討底版 + 1
                    repmm = Format(90 + J, "00  ") & MdlString01.ValToStr(Kjb.Df(J, Kst), "##0.000", 7)
                    Call PrintLine(ZOfst, repmm)             'Df
                Next

                ' The 24 + J*4 block is repeated for the second form. Here section 0 always shows
                ' its wA value, without the 形状種類 = 2 substitution used in the first form.
                For J = 0 To LB.検討底版 + 1

                    repmm = Format(24 + J * 4 + 0, "00  ") & MdlString01.ValToStr(Kjb.D3(J, Kst), "###0.000", 8)
                    Call PrintLine(ZOfst, repmm)
                    '＊＊wi = Gwi * 100     2002.03.07
                    repmm = Format(24 + J * 4 + 1, "00  ") & MdlString01.ValToStr(Kjb.RA(J, Kst), "##0.000", 7)
                    Call PrintLine(ZOfst, repmm)
                    repmm = Format(24 + J * 4 + 2, "00  ") & "(" & Format(Kjb.wA(J, Kst), "0.000") & ")"
                    Call PrintLine(ZOfst, repmm)
                    repmm = Format(24 + J * 4 + 3, "00  ") & MdlString01.ValToStr(Kjb.Pe(J, Kst), "###0.000", 8)
                    Call PrintLine(ZOfst, repmm)                              'P'Y
                Next

                '----- 地盤反力 -----
                If Kst = 0 Then             '===十分な吟味はしていない===
                    ' For 常時, the factors at 41-43 and 64 and the Ps values at 44 + J are repeated
                    ' for this form with the same tags.
                    repmm = "41  " & MdlString01.ValToStr(LB.GfJ(1, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "42  " & MdlString01.ValToStr(LB.GfH(1, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "43  " & MdlString01.ValToStr(LB.GfW(1, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "64  " & MdlString01.ValToStr(LB.GfF(1, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)

                    For J = 0 To LB.検討底版 + 1
                        repmm = Format(44 + J, "00  ") & MdlString01.ValToStr(Kjb.Ps(J, Kst), "###0.000", 8)
                        Call PrintLine(ZOfst, repmm)
                    Next
                End If
                '----- 地盤反力 -----
                If LB.GnTei = 1 Then
                    ' With GnTei = 1 the two wF values are repeated for this form; tags 60 and 70
                    ' are not.
                    repmm = "61  " & MdlString01.ValToStr(Kjb.wF(0, 1), "#0.000", 6)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "62  " & MdlString01.ValToStr(Kjb.wF(0, 0), "##0.000", 7)
                    Call PrintLine(ZOfst, repmm)
                End If
            End If
            '---------------------------------------------------------------------------------------

            If Kst = 0 Then         '常時
                ' In the 常時 pass, factor expressions are printed only when GnTei and K2007Sw are
                ' both 1; otherwise plain factor values are printed. Inside this branch both
                ' switches are 1, so the F, Dv and Df terms are always added and only the Pu term
                ' depends on 揚圧力考慮G. Factor row 0 feeds tags 21 and 22, and row 3 feeds tags 23
                ' and 63.
                If LB.GnTei = 1 And LB.K2007Sw = 1 Then
                    repmm = "21  " & MdlString01.ValToStr(LB.GfJ(0, Kst), "0.00", 4) & "･D"
                    repmm = repmm & " + " & MdlString01.ValToStr(LB.GfH(0, Kst), "0.00", 4) & "･Do"
                    If LB.GnTei = 1 Then repmm = repmm & " + " & MdlString01.ValToStr(LB.GfF(0, Kst), "0.00", 4) & "･F"
                    repmm = repmm & " + " & MdlString01.ValToStr(LB.GfW(0, Kst), "0.00", 4) & "･W"
                    Call PrintLine(ZOfst, repmm)
                    ' Tag 22 continues the expression of tag 21, so its text starts directly with
                    ' " + ".
                    repmm = "22  "
                    If LB.K2007Sw = 1 Then
                        repmm = repmm & " + " & MdlString01.ValToStr(LB.GfDv(0, Kst), "0.00", 4) & "･Dv"
                        repmm = repmm & " + " & MdlString01.ValToStr(LB.GfDf(0, Kst), "0.00", 4) & "･Df"
                    End If
                    If LB.揚圧力考慮G = True Then repmm = repmm & " + " & MdlString01.ValToStr(LB.GfPu(0, Kst), "0.00", 4) & "･Pu"
                    Call PrintLine(ZOfst, repmm)
                    repmm = "23  " & MdlString01.ValToStr(LB.GfJ(3, Kst), "0.00", 4) & "･D"
                    repmm = repmm & " + " & MdlString01.ValToStr(LB.GfH(3, Kst), "0.00", 4) & "･Do"
                    If LB.GnTei = 1 Then repmm = repmm & " + " & MdlString01.ValToStr(LB.GfF(3, Kst), "0.00", 4) & "･F"
                    repmm = repmm & " + " & MdlString01.ValToStr(LB.GfW(3, Kst), "0.00", 4) & "･W"
                    Call PrintLine(ZOfst, repmm)
                    repmm = "63  "
                    If LB.K2007Sw = 1 Then
                        repmm = repmm & " + " & MdlString01.ValToStr(LB.GfDv(3, Kst), "0.00", 4) & "･Dv"
                        repmm = repmm & " + " & MdlString01.ValToStr(LB.GfDf(3, Kst), "0.00", 4) & "･Df"
                    End If
                    If LB.揚圧力考慮G = True Then repmm = repmm & " + " & MdlString01.ValToStr(LB.GfPu(3, Kst), "0.00", 4) & "･Pu"
                    Call PrintLine(ZOfst, repmm)

                    ' Each section gets seven factors, at 100 + J*7 through 106 + J*7. They come
                    ' from row 0 when Kjb.Phou(J) is 0 and from row 3 otherwise; section 1, for
                    ' example, uses tags 107 to 113.
                    For J = 0 To LB.検討底版 + 1
                        If Kjb.Phou(J) = 0 Then
                            repmm = Format(100 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfJ(0, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(101 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfH(0, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(102 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfF(0, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(103 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfW(0, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(104 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfDv(0, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(105 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfDf(0, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(106 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfPu(0, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)

                        Else
                            repmm = Format(100 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfJ(3, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(101 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfH(3, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(102 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfF(3, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(103 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfW(3, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(104 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfDv(3, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(105 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfDf(3, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                            repmm = Format(106 + J * 7, "000 ") & MdlString01.ValToStr(LB.GfPu(3, Kst), "0.00", 4)
                            Call PrintLine(ZOfst, repmm)
                        End If
                    Next
                Else
                    ' Without both switches, the 常時 factors are single row 0 values: the D, Do and
                    ' W factors at 21 to 23, F at 63, Dv at 83, Df at 93 and Pu at 75.
                    repmm = "21  " & MdlString01.ValToStr(LB.GfJ(0, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "22  " & MdlString01.ValToStr(LB.GfH(0, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "23  " & MdlString01.ValToStr(LB.GfW(0, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "63  " & MdlString01.ValToStr(LB.GfF(0, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "83  " & MdlString01.ValToStr(LB.GfDv(0, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "93  " & MdlString01.ValToStr(LB.GfDf(0, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                    repmm = "75  " & MdlString01.ValToStr(LB.GfPu(0, Kst), "0.00", 4)
                    Call PrintLine(ZOfst, repmm)
                End If

                ' Row 1 of every factor goes to tags 41 to 43, 64, 95, 94 and 76 in each 常時 pass,
                ' whichever branch ran above.
                repmm = "41  " & MdlString01.ValToStr(LB.GfJ(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "42  " & MdlString01.ValToStr(LB.GfH(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "43  " & MdlString01.ValToStr(LB.GfW(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "64  " & MdlString01.ValToStr(LB.GfF(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "95  " & MdlString01.ValToStr(LB.GfDv(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "94  " & MdlString01.ValToStr(LB.GfDf(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = "76  " & MdlString01.ValToStr(LB.GfPu(1, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
            Else
                ' The second case prints only row 0 factors, at tags 21, 22, 63, 23, 83 and 93. It
                ' has no Pu factor and no row 1 set.
                repmm = Format(21, "00  ") & MdlString01.ValToStr(LB.GfJ(0, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = Format(22, "00  ") & MdlString01.ValToStr(LB.GfH(0, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = Format(63, "00  ") & MdlString01.ValToStr(LB.GfF(0, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)

                repmm = Format(23, "00  ") & MdlString01.ValToStr(LB.GfW(0, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = Format(83, "00  ") & MdlString01.ValToStr(LB.GfDv(0, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
                repmm = Format(93, "00  ") & MdlString01.ValToStr(LB.GfDf(0, Kst), "0.00", 4)
                Call PrintLine(ZOfst, repmm)
            End If                    '常/地震 IF End
            ' The diagrams start at x = 200. BlockSide receives a 1000 by 1000 box there, and its
            ' result, converted to Double, becomes HW. Ofst.x then moves to 200 + 1000 - HW; for
            ' HW = 600 the following diagrams start at x = 600 and are all given width HW.
            Ofst.x = 200
            ' M is the 盛土高 elevation minus 据付高() and is passed with 全奥行 for the BlockSide call.
            ' C_G stays 0.
            M = LB.形状標高(enm標高.ehk盛土高) - LB.据付高()
            C_G = 0
            wRect.f(0#, M, LB(enm寸法.esz全奥行), C_G)
            HW = CDbl(BlockSide(pzk, Ofst, 1000, 1000, wRect, enm調整種類.eat右下, CType(4357, mdl構造体LB.enmDrawFlag)))                 '    小図面
            Ofst.x = Ofst.x + 1000 - HW
            ' T_ holds 荷重地盤max() and sizes the following diagrams. It is passed in the second
            ' position of wRect.f for diskLoad1G and diskLoad3G and in the fourth for diskLoad2G
            ' and diskLoad5G.
            T_ = LB.荷重地盤max()
            ' Starting from y = 400, the three diagrams land at 2000, 2800 and 3600.
            Ofst.y = Ofst.y + 1600
            '------------DiskLoad1 JOSUU=1の時
            wRect.f(0, T_, LB(enm寸法.esz全奥行), 0)
            Call diskLoad1G(pzk, Ofst, HW, 500, wRect)          'P'Ｙ集中荷重分布
            Ofst.y = Ofst.y + 800
            wRect.f(0, 0, LB(enm寸法.esz全奥行), T_)
            Call diskLoad2G(pzk, Ofst, HW, 500, wRect, Kaj)
            Ofst.y = Ofst.y + 800
            ' With GnTei = 0 the third diagram is diskLoad3G, which also receives Kst. With GnTei
            ' = 1 it is the ground reaction drawing from diskLoad5G.
            If LB.GnTei = 0 Then
                wRect.f(0, T_, LB(enm寸法.esz全奥行), 0)
                Call diskLoad3G(pzk, Ofst, HW, 500, wRect, Kst)
            Else
                '--------- 地盤反力の表示 ----------
                wRect.f(0, 0, LB(enm寸法.esz全奥行), T_)
                Call diskLoad5G(pzk, Ofst, HW, 500, wRect, Kst)
            End If

            '○2007Sw=1の時の設計荷重図　2010追加
            If LB.K2007Sw = 1 Then
                '//2007/07/23 ペンを閉じずにファイルを切り替えた為、ファンクションエラーが発生
                '//Kst = 0はPrn03G_spstxtがLG_302A.PFM,Kst = 1はPrn03G_pstxtがLG_302B.PFMになるため同じファイルを閉じるようにする
                FileClose(pzk)
                ' The first PZK of this pass is closed just above, before a second one is created:
                ' LG_302C for 常時 or LG_302D for the other case. This leaves only one PZK open at a
                ' time.
                If Kst = 0 Then
                    pzk = CreatePzkFile("LG_302C.PZK", "底版の設計 設計荷重２ 常時", 40, 20)
                Else
                    pzk = CreatePzkFile("LG_302D.PZK", "底版の設計 設計荷重２ 地震時", 40, 20)
                End If

                ' The second drawing file starts again near the top, at y = 200, and uses a 700
                ' high area for its first two diagrams.
                Ofst.y = 200
                wRect.f(0, T_, LB(enm寸法.esz全奥行), 0)
                Call diskLoad7G(pzk, Ofst, HW, 700, wRect, Kaj, Kst)
                Ofst.y = Ofst.y + 800

                wRect.f(0, 0, LB(enm寸法.esz全奥行), T_)
                Call diskLoad6G(pzk, Ofst, HW, 700, wRect, Kaj, Kst)
                Ofst.y = Ofst.y + 800

                ' The diskLoad3_G diagram is drawn only for 常時 with 揚圧力考慮G set, and it pushes the
                ' following diagram down by 800.
                If Kst = 0 And LB.揚圧力考慮G = True Then
                    wRect.f(0, 0, LB(enm寸法.esz全奥行), T_)
                    Call diskLoad3_G(pzk, Ofst, HW, 700, wRect, Kaj)
                    Ofst.y = Ofst.y + 800
                End If

                ' Wmax starts far below zero and ends as the largest magnitude among D3, RA and wA
                ' of all sections, plus wF(0,0) when GnTei = 1. Magnitudes are never negative, so
                ' the first comparison already replaces the start value. With D3 values of 12.5
                ' and -20.0, and RA and wA all below 20, Wmax is 20.0 and the range passed runs
                ' from -20 to 20.
                Wmax = -99999
                For J = 0 To LB.検討底版 + 1
                    If Wmax < Math.Abs(Kjb.D3(J, Kst)) Then Wmax = Math.Abs(Kjb.D3(J, Kst))
                    If Wmax < Math.Abs(Kjb.RA(J, Kst)) Then Wmax = Math.Abs(Kjb.RA(J, Kst))
                    If Wmax < Math.Abs(Kjb.wA(J, Kst)) Then Wmax = Math.Abs(Kjb.wA(J, Kst))
                Next
                If LB.GnTei = 1 Then
                    If Wmax < Math.Abs(Kjb.wF(0, 0)) Then Wmax = Math.Abs(Kjb.wF(0, 0))
                End If
                wRect.f(0, -Wmax, LB(enm寸法.esz全奥行), Wmax)
                ' The last argument 0 marks the first diskLoad4G drawing; the 常時 pass adds a
                ' second one with 1.
                Call diskLoad4G(pzk, Ofst, HW, 500, wRect, Kaj, Kst, 0)
                '2010追加
                If Kst = 0 Then     '常時
                    ' In the 常時 pass the second diskLoad4G diagram goes 1100 lower when 検討底版 is 0
                    ' and 1700 lower otherwise, with the same symmetric Wmax range.
                    If LB.検討底版 = 0 Then
                        Ofst.y = Ofst.y + 1100
                    Else
                        Ofst.y = Ofst.y + 1700
                    End If
                    Call Math.Abs(LB.底版上載荷重2007(LB.検討底版 + 1, LB(enm寸法.esz全奥行), Kaj))
                    wRect.f(0, -Wmax, LB(enm寸法.esz全奥行), Wmax)
                    Call diskLoad4G(pzk, Ofst, HW, 500, wRect, Kaj, Kst, 1)

                    '2010追加
                End If

                ' Closing here matches the CreatePzkFile at the start of this branch, so the next
                ' pass can create its own file.
                FileClose(pzk)
            Else
                ' Without K2007Sw, the same diagram continues in the first PZK file at y = 4400.
                ' For 常時, the second diskLoad4G diagram follows at 5200.
                Ofst.y = Ofst.y + 800
                Wmax = -99999
                For J = 0 To LB.検討底版 + 1
                    If Wmax < Math.Abs(Kjb.D3(J, Kst)) Then Wmax = Math.Abs(Kjb.D3(J, Kst))
                    If Wmax < Math.Abs(Kjb.RA(J, Kst)) Then Wmax = Math.Abs(Kjb.RA(J, Kst))
                    If Wmax < Math.Abs(Kjb.wA(J, Kst)) Then Wmax = Math.Abs(Kjb.wA(J, Kst))
                Next
                If LB.GnTei = 1 Then
                    If Wmax < Math.Abs(Kjb.wF(0, 0)) Then Wmax = Math.Abs(Kjb.wF(0, 0))
                End If
                wRect.f(0, -Wmax, LB(enm寸法.esz全奥行), Wmax)
                Call diskLoad4G(pzk, Ofst, HW, 500, wRect, Kaj, Kst, 0)
                '2010追加
                If Kst = 0 Then     '常時
                    Ofst.y = Ofst.y + 800
                    Call Math.Abs(LB.底版上載荷重2007(LB.検討底版 + 1, LB(enm寸法.esz全奥行), Kaj))
                    wRect.f(0, -Wmax, LB(enm寸法.esz全奥行), Wmax)
                    Call diskLoad4G(pzk, Ofst, HW, 500, wRect, Kaj, Kst, 1)

                    '2010追加
                End If
                ' This closes the only PZK opened in this pass when K2007Sw is not 1.
                FileClose(pzk)
            End If
        Next

        '+++++++++ 部材の検討 計算書 +++++++++++
        Call PrintLine(ZOfst, "$M1 設計断面力")
        ' The 設計断面力 form depends on three switches. With NFhk = 0 it is LG_315 or LG_315C, chosen
        ' by SdGsw. Otherwise SdGsw and 扶壁二枚単純ばりSw choose among LG_315B, E, D and F. All variants
        ' pair with LG_315.PZK.
        If LB.NFhk = 0 Then
            If LB.SdGsw = 0 Then
                Call PrintLine(ZOfst, "$1  LG_315.PFM      LG_315.PZK")
            Else
                Call PrintLine(ZOfst, "$1  LG_315C.PFM     LG_315.PZK")
            End If
        Else
            If LB.SdGsw = 0 Then
                If LB.扶壁二枚単純ばりSw <> 1 Then
                    Call PrintLine(ZOfst, "$1  LG_315B.PFM     LG_315.PZK")
                Else
                    Call PrintLine(ZOfst, "$1  LG_315E.PFM     LG_315.PZK")
                End If
            Else
                If LB.扶壁二枚単純ばりSw <> 1 Then
                    Call PrintLine(ZOfst, "$1  LG_315D.PFM     LG_315.PZK")
                Else
                    Call PrintLine(ZOfst, "$1  LG_315F.PFM     LG_315.PZK")
                End If
            End If
        End If
        ' LG_315.PZK holds one figure from figureF31, placed at (200, 300) in a 1200 by 1200 area,
        ' and is closed at once.
        pzk = CreatePzkFile("LG_315.PZK", "底版の設計 曲げモーメント及びせん断図", 45, 15)
        Ofst.x = 200
        Ofst.y = 300
        wRect.f(0, 1000, 1000, 0)
        Call figureF31(pzk, Ofst, 1200, 1200, wRect)
        FileClose(pzk)

        ' With NFhk = 0 each section has a single column of values. The 終局 block loops PtKst over
        ' 常時 and 地震時 and reads Pe, Me_ and Ve with PtKst as the case index and 0 as the last
        ' index.
        If LB.NFhk = 0 Then
            '    22: LG_221.PFM
            Call PrintLine(ZOfst, "$0  LG_221.PFM")
            Call PrintLine(ZOfst, "00  終局")
            '       23:
            For PtKst = 0 To 1
                If LB.SdGsw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_222A.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_222C.PFM")
                End If
                If PtKst = 0 Then
                    Call PrintLine(ZOfst, "00  常  時")
                Else
                    Call PrintLine(ZOfst, "00  地震時")
                End If
                '       24:
                If LB.SdGsw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_223A.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_223D.PFM")
                End If

                ' Kst here counts sections, 検討底版 + 2 of them, each under its own LG_223B or
                ' LG_223E form.
                For Kst = 0 To LB.検討底版 + 1
                    '       25:
                    If LB.SdGsw = 0 Then
                        Call PrintLine(ZOfst, "$0  LG_223B.PFM")
                    Else
                        Call PrintLine(ZOfst, "$0  LG_223E.PFM")
                    End If
                    ' Mid picks one circled digit per section: Kst = 0 gives ① and Kst = 2 gives
                    ' ③.
                    Call PrintLine(ZOfst, "01  断面" & Mid("①②③④⑤", Kst + 1, 1))
                    Call PrintLine(ZOfst, "02  " & MdlString01.Format2(Kjb.Pe(Kst, PtKst), "#####0.000"))
                    ' Tag 03 is half of the 全巾 dimension, the same for every section.
                    Call PrintLine(ZOfst, "03  " & MdlString01.Format2(LB(enm寸法.esz全巾) * 0.5, "#####0.000"))
                    Call PrintLine(ZOfst, "04  " & MdlString01.Format2(Kjb.Me_(Kst, PtKst, 0), "#####0.000"))
                    Call PrintLine(ZOfst, "05  " & MdlString01.Format2(Kjb.Ve(Kst, PtKst, 0), "#####0.000"))
                Next
            Next
            '    22:
            Call PrintLine(ZOfst, "$0  LG_221.PFM")
            ' The 使用 block has no 地震時 pass; it reads Ps, Ms and Vs at case index 0 with the same
            ' tags 01 to 05.
            Call PrintLine(ZOfst, "00  使用")
            '       23:
            If LB.SdGsw = 0 Then
                Call PrintLine(ZOfst, "$0  LG_222B.PFM")        'TOP No22	追加2002
                Call PrintLine(ZOfst, "$0  LG_223A.PFM")
            Else
                Call PrintLine(ZOfst, "$0  LG_222D.PFM")        'TOP No22	追加2002
                Call PrintLine(ZOfst, "$0  LG_223D.PFM")
            End If
            ' SdGsw again chooses between the B and E per-section forms, as in the 終局 loop.
            For Kst = 0 To LB.検討底版 + 1
                If LB.SdGsw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_223B.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_223E.PFM")
                End If
                Call PrintLine(ZOfst, "01  断面" & Mid("①②③④⑤", Kst + 1, 1))
                Call PrintLine(ZOfst, "02  " & MdlString01.Format2(Kjb.Ps(Kst, 0), "#####0.000"))
                Call PrintLine(ZOfst, "03  " & MdlString01.Format2(LB(enm寸法.esz全巾) * 0.5, "#####0.000"))
                Call PrintLine(ZOfst, "04  " & MdlString01.Format2(Kjb.Ms(Kst, 0, 0), "#####0.000"))
                Call PrintLine(ZOfst, "05  " & MdlString01.Format2(Kjb.Vs(Kst, 0, 0), "#####0.000"))
            Next
        Else
            '    22: LG_221.PFM
            Call PrintLine(ZOfst, "$0  LG_221.PFM")
            ' With NFhk non-zero, each section has two columns, 上側 and 下側. They are read from
            ' index 0 and 1 of Me_ and Ve (Ms and Vs in the 使用 block), and 張出長 and 扶壁間長 go to tags
            ' 03 and 04.
            Call PrintLine(ZOfst, "00  終局")
            '       23:
            For PtKst = 0 To 1
                If LB.SdGsw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_224A.PFM")          ' 2002追加
                Else
                    Call PrintLine(ZOfst, "$0  LG_224F.PFM")
                End If
                If PtKst = 0 Then
                    Call PrintLine(ZOfst, "00  〔常  時〕")
                Else
                    Call PrintLine(ZOfst, "00  〔地震時〕")
                End If
                '       24:
                If LB.SdGsw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_224B.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_224G.PFM")
                End If
                '25:
                Call PrintLine(ZOfst, "01  上側")
                ' The two column labels are printed once per case before the section loop.
                Call PrintLine(ZOfst, "02  下側")
                For Kst = 0 To LB.検討底版 + 1
                    If LB.SdGsw = 0 Then
                        Call PrintLine(ZOfst, "$0  LG_224C.PFM")
                    Else
                        Call PrintLine(ZOfst, "$0  LG_224H.PFM")
                    End If
                    Call PrintLine(ZOfst, "01  断面" & Mid("①②③④⑤", Kst + 1, 1))
                    ' The format here has fewer leading digits than the single-column branch.
                    Call PrintLine(ZOfst, "02  " & MdlString01.Format2(Kjb.Pe(Kst, PtKst), "###0.000"))
                    Call PrintLine(ZOfst, "03  " & MdlString01.Format2(LB(enm寸法.esz張出長), "###0.000"))
                    Call PrintLine(ZOfst, "04  " & MdlString01.Format2(LB(enm寸法.esz扶壁間長), "###0.000"))
                    Call PrintLine(ZOfst, "05  " & MdlString01.Format2(Kjb.Me_(Kst, PtKst, 0), "###0.000"))
                    Call PrintLine(ZOfst, "06  " & MdlString01.Format2(Kjb.Me_(Kst, PtKst, 1), "###0.000"))
                    Call PrintLine(ZOfst, "07  " & MdlString01.Format2(Kjb.Ve(Kst, PtKst, 0), "###0.000"))
                    Call PrintLine(ZOfst, "08  " & MdlString01.Format2(Kjb.Ve(Kst, PtKst, 1), "###0.000"))
                    ' After each section's values, the 上側 and 下側 labels are printed again under
                    ' tags 11 and 12.
                    Call PrintLine(ZOfst, "11  上側")
                    Call PrintLine(ZOfst, "12  下側")
                Next
            Next
            '    22:
            Call PrintLine(ZOfst, "$0  LG_221.PFM")
            ' As in the single-column branch, the 使用 block runs once, at case index 0.
            Call PrintLine(ZOfst, "00  使用")
            '       23:
            If LB.SdGsw = 0 Then
                Call PrintLine(ZOfst, "$0  LG_224E.PFM")          ' 2002追加
                Call PrintLine(ZOfst, "$0  LG_224B.PFM")          ' 2002追加
            Else
                Call PrintLine(ZOfst, "$0  LG_224J.PFM")
                Call PrintLine(ZOfst, "$0  LG_224G.PFM")
            End If

            '25:

            Call PrintLine(ZOfst, "01  上側")
            Call PrintLine(ZOfst, "02  下側")
            For Kst = 0 To LB.検討底版 + 1
                If LB.SdGsw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_224C.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_224H.PFM")
                End If
                Call PrintLine(ZOfst, "01  断面" & Mid("①②③④⑤", Kst + 1, 1))

                Call PrintLine(ZOfst, "02  " & MdlString01.Format2(Kjb.Ps(Kst, 0), "###0.000"))
                Call PrintLine(ZOfst, "03  " & MdlString01.Format2(LB(enm寸法.esz張出長), "###0.000"))
                Call PrintLine(ZOfst, "04  " & MdlString01.Format2(LB(enm寸法.esz扶壁間長), "###0.000"))
                Call PrintLine(ZOfst, "05  " & MdlString01.Format2(Kjb.Ms(Kst, 0, 0), "###0.000"))
                Call PrintLine(ZOfst, "06  " & MdlString01.Format2(Kjb.Ms(Kst, 0, 1), "###0.000"))
                Call PrintLine(ZOfst, "07  " & MdlString01.Format2(Kjb.Vs(Kst, 0, 0), "###0.000"))
                Call PrintLine(ZOfst, "08  " & MdlString01.Format2(Kjb.Vs(Kst, 0, 1), "###0.000"))
                Call PrintLine(ZOfst, "11  上側")
                Call PrintLine(ZOfst, "12  下側")
            Next
        End If
        '-- 試算項目 No0701 追加 --
        Call PrintLine(ZOfst, "$M1 部材の検討")      '＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝＝★
        ' Material values follow a pattern: tags 0x carry the first index and tags 1x the second
        ' index of GmS, fyd, GmC and fcd. For example, GmS(0,0) goes to tag 01 and GmS(0,1) to tag
        ' 11.
        Call PrintLine(ZOfst, "$1  0行.pfm")
        Call PrintLine(ZOfst, "$0  LG_230A.PFM     LG_230A.PZK")
        ' Fyk1 at tag 00 and Fck at tag 03 are single values with no second column.
        Call PrintLine(ZOfst, "00  " & MdlString01.Format2(LB.Fyk1, "##0.0"))
        Call PrintLine(ZOfst, "01  " & MdlString01.Format2(LB.GmS(0, 0), "0.00"))
        Call PrintLine(ZOfst, "11  " & MdlString01.Format2(LB.GmS(0, 1), "0.00"))
        Call PrintLine(ZOfst, "02  " & MdlString01.Format2(Zr.fyd(0), "##0.0"))
        Call PrintLine(ZOfst, "12  " & MdlString01.Format2(Zr.fyd(1), "##0.0"))
        Call PrintLine(ZOfst, "03  " & MdlString01.Format2(LB.Fck, "#0.0"))
        Call PrintLine(ZOfst, "04  " & MdlString01.Format2(LB.GmC(0, 0), "0.00"))

        Call PrintLine(ZOfst, "14  " & MdlString01.Format2(LB.GmC(0, 1), "0.00"))
        Call PrintLine(ZOfst, "05  " & MdlString01.Format2(Zr.fcd(0), "#0.0"))

        Call PrintLine(ZOfst, "15  " & MdlString01.Format2(Zr.fcd(1), "#0.0"))
        ' SdGsw = 1 adds LG_230B directly after the material table.
        If LB.SdGsw = 1 Then

            Call PrintLine(ZOfst, "$0  LG_230B.PFM")
        End If

        ' LG_230C is used only when 示方Sw and K2007Sw are both 0; any other combination uses
        ' CW_DKG17 with its own PZK.
        If LB.示方Sw = 0 AndAlso LB.K2007Sw = 0 Then
            Call PrintLine(ZOfst, "$0  LG_230C.PFM     LG_230C.PZK")
        Else
            'LG_230C.PFM''RCF_KIHON.PFM 2007に差し替 2011
            Call PrintLine(ZOfst, "$0  CW_DKG17.PFM    CW_DKG17.PZK")
        End If
        '
        Call PrintLine(ZOfst, "$0  LG_230Wlim表.pfm")
        ' Wlim entries 0 and 1 go to tags 00 and 01 with four decimals.
        Call PrintLine(ZOfst, "00  " & MdlString01.Format2(LB.Wlim(0), "#0.0000"))
        Call PrintLine(ZOfst, "01  " & MdlString01.Format2(LB.Wlim(1), "#0.0000"))
        'No002
        'H11/6/16　追加
        If LB.SdGsw = 1 Then
            Call PrintLine(ZOfst, "$0  LG_230D.PFM")
        End If
        ' When 示方Sw is 1 and C0(2) or C0(3) exceeds 0.0001, three extra forms with item ⅱ) are
        ' printed, so the following item label becomes ⅲ); otherwise it is ⅱ).
        If LB.示方Sw = 1 AndAlso (LB.C0(2) > 0.0001 OrElse LB.C0(3) > 0.0001) Then
            Call PrintLine(ZOfst, "$0  RCF_HGK32.PFM   RCF_HGK32.PZK")
            Call PrintLine(ZOfst, "00  ⅱ)")
            Call PrintLine(ZOfst, "$0  RCF_HGK52.PFM")
            Call PrintLine(ZOfst, "$0  RCF_HGK53.PFM   RCF_HGK53.PZK")
            Prn03G_spstxt = "ⅲ)"              'No002
        Else
            Prn03G_spstxt = "ⅱ)"              'No002
        End If
        'D13SCEXはV-JHのh19に保留	LG_HJH.PFM,LG_SCEX.PFM
        If LB.K2007Sw = 1 Then         ' 普通
            ' The label chosen above is printed only here, so it is used only when K2007Sw is 1.
            Call PrintLine(ZOfst, "$0  LG_SCEX.PFM")
            Call PrintLine(ZOfst, "00  " & Prn03G_spstxt)            'D19SCEX Prn03G_spstxt <- Prn03G_pstxt
        End If

        'S55.S.T.の設計
        For LR = 0 To 1
            ' LR is the side index, passed as the third index of the Kjb arrays. With NFhk = 0 the
            ' loop exits before LR = 1 and no side title is printed. Otherwise both sides run,
            ' each under LG_244 with its 上側鉄筋 or 下側鉄筋 title.
            If LB.NFhk = 0 And LR = 1 Then Exit For
            If LB.NFhk = 0 Then
                Call PrintLine(ZOfst, "$1  LG_240.PFM")
            Else
                Call PrintLine(ZOfst, "$1  LG_244.PFM")
                If LR = 0 Then
                    Call PrintLine(ZOfst, "01  【上側鉄筋】")
                Else
                    Call PrintLine(ZOfst, "01  【下側鉄筋】")
                End If
                Call PrintLine(ZOfst, "$0  LG_240.PFM")
            End If
            '----- 配筋図 -----
            For PtKst = 0 To 1
                ' For each load case the form is LG_241B or LG_241C, chosen by 検討底版. Each section
                ' takes a block of 20 tags starting at Kst*20, so section index 1 uses tags 20 to
                ' 33 here.
                If LB.検討底版 = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_241B.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_241C.PFM")
                End If
                If PtKst = 0 Then
                    Call PrintLine(ZOfst, "99  常  時")
                Else
                    Call PrintLine(ZOfst, "99  地震時")
                End If
                For Kst = 0 To LB.検討底版 + 1
                    ' Tags +0 to +4 hold Me_, B, h, dA and dB for the current case and side.
                    Gcl = Kjb.Me_(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 0, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.B(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 1, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.h(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 2, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.dA(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 3, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.dB(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 4, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    ' Tk1 and Tk2 are ordered so that Tk1 is the larger. One 鉄筋径 呼称 is printed
                    ' when they are equal or Tk2 is below 1, otherwise both. For Tk1 = 13 and Tk2
                    ' = 16 the swap gives 16 then 13; for Tk2 = 0 only the name for Tk1 appears.
                    Tk1 = Kjb.Tk1(Kst, LR)
                    Tk2 = Kjb.Tk2(Kst, LR)
                    If Tk1 < Tk2 Then
                        Tk1 = Kjb.Tk2(Kst, LR)
                        Tk2 = Kjb.Tk1(Kst, LR)
                    End If
                    If Tk1 = Tk2 OrElse Tk2 < 1 Then
                        repmm = "      " & 鉄筋径(Tk1, eti鉄筋Info.呼称)
                    Else
                        repmm = " " & 鉄筋径(Tk1, eti鉄筋Info.呼称) & "  " & 鉄筋径(Tk2, eti鉄筋Info.呼称)
                    End If
                    repmm = Format(Kst * 20 + 5, "00  ") & repmm
                    Call PrintLine(ZOfst, repmm)
                    ' Tpt is indexed only by section and side, so both load cases show the same
                    ' value.
                    repmm = Format(Kst * 20 + 6, "00  ") & MdlString01.Format2(Kjb.Tpt(Kst, LR), "    ####0")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Tas(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 7, "00  ") & MdlString01.Format2(Gcl, "   ###.00  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.pw(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 8, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                    Call PrintLine(ZOfst, repmm)
                    ' GbA and GiA come from row 0 at the current case and are the same for every
                    ' section.
                    Gcl = LB.GbA(0, PtKst)
                    repmm = Format(Kst * 20 + 9, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Mud(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 10, "00  ") & MdlString01.Format2(Gcl, " ###0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = LB.GiA(0, PtKst)
                    repmm = Format(Kst * 20 + 11, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                    Call PrintLine(ZOfst, repmm)
                    ' Jd is appended as it is, with no numeric formatting, after four spaces.
                    repmm = Format(Kst * 20 + 12, "00  ") & "    " & Kjb.Jd(Kst, PtKst, LR)
                    Call PrintLine(ZOfst, repmm)

                    ' MdMud at +13 is the last tag of each section's block; tags +14 to +19 stay
                    ' unused in this table.
                    Gcl = Kjb.MdMud(Kst, PtKst, LR)
                    repmm = Format(Kst * 20 + 13, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                    Call PrintLine(ZOfst, repmm)
                Next
            Next

            '----- 配筋表 -----
            If LB.SdGsw = 1 Then
                ' fck is refreshed from GbC before the SdGsw = 1 shear table; this table reads
                ' fck(0, PtKst).
                fck(0, 0) = LB.GbC(0, 0)
                fck(0, 1) = LB.GbC(0, 1)
                fck(1, 0) = LB.GbC(1, 0)
                Call PrintLine(ZOfst, "$0  LG_246.PFM")
                For PtKst = 0 To 1
                    If LB.検討底版 = 0 Then
                        Call PrintLine(ZOfst, "$0  LG_245B.PFM")
                    Else
                        Call PrintLine(ZOfst, "$0  LG_245C.PFM")
                    End If
                    If PtKst = 0 Then
                        Call PrintLine(ZOfst, "99  常  時")
                    Else
                        Call PrintLine(ZOfst, "99  地震時")
                    End If

                    For Kst = 0 To LB.検討底版 + 1
                        ' Each section's circled label goes to tag 95 + Kst, outside the 20-tag
                        ' blocks; for four sections that is 95 to 98.
                        repmm = Format(95 + Kst, "00  ") & Mid("①②③④⑤", Kst + 1, 1)
                        Call PrintLine(ZOfst, repmm)
                        Gcl = Kjb.Ve(Kst, PtKst, LR)
                        repmm = Format(Kst * 20 + 0, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                        Call PrintLine(ZOfst, repmm)
                        ' The four-index arrays BTd, BTp, BTn, Fvcd, Vcd, VdVcd and JAS are read
                        ' with last index 0 here, while the later SdGsw table reads index 1.
                        Gcl = Kjb.BTd(Kst, PtKst, LR, 0)
                        repmm = Format(Kst * 20 + 1, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                        Call PrintLine(ZOfst, repmm)
                        Gcl = Kjb.BTp(Kst, PtKst, LR, 0)
                        repmm = Format(Kst * 20 + 2, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                        Call PrintLine(ZOfst, repmm)
                        Gcl = Kjb.BTn(Kst, PtKst, LR, 0)
                        repmm = Format(Kst * 20 + 3, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                        Call PrintLine(ZOfst, repmm)
                        Gcl = Kjb.Fvcd(Kst, PtKst, LR, 0)
                        repmm = Format(Kst * 20 + 4, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                        Call PrintLine(ZOfst, repmm)
                        Gcl = fck(0, PtKst)
                        repmm = Format(Kst * 20 + 5, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                        Call PrintLine(ZOfst, repmm)
                        Gcl = Kjb.Vcd(Kst, PtKst, LR, 0)
                        repmm = Format(Kst * 20 + 6, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                        Call PrintLine(ZOfst, repmm)
                        Gcl = LB.GiA(0, PtKst)
                        repmm = Format(Kst * 20 + 7, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                        Call PrintLine(ZOfst, repmm)
                        ' VdVcd goes to +16 and the JAS text, unformatted, to +8, so the tags are
                        ' not written in ascending order.
                        Gcl = Kjb.VdVcd(Kst, PtKst, LR, 0)
                        repmm = Format(Kst * 20 + 16, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                        Call PrintLine(ZOfst, repmm)
                        repmm = Format(Kst * 20 + 8, "00  ") & "    " & Kjb.JAS(Kst, PtKst, LR, 0)
                        Call PrintLine(ZOfst, repmm)
                    Next
                Next
            End If
            '-----
            Call PrintLine(ZOfst, "$1  LG_242.PFM")
            ' The LG_242 table form is B or C, chosen by 検討底版, with the suffix 2 when 示方Sw or
            ' K2007Sw is non-zero. Its values are read at case index 0 only.
            If LB.検討底版 = 0 Then
                If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_243B.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_243B2.PFM")   'RCF_KIHONに差し換え
                End If
            Else
                If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_243C.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_243C2.PFM")   'RCF_KIHONに差し換え
                End If
            End If
            ' Each section again takes tags Kst*20 + 0 through Kst*20 + 17.
            For Kst = 0 To LB.検討底版 + 1
                Gcl = Kjb.Ms(Kst, 0, LR)
                repmm = Format(Kst * 20 + 0, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.K1(Kst, 0, LR)
                repmm = Format(Kst * 20 + 1, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.cc(Kst, 0, LR)
                repmm = Format(Kst * 20 + 2, "00  ") & MdlString01.Format2(Gcl, "     #0.0  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.Cf(Kst, 0, LR)
                repmm = Format(Kst * 20 + 3, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.Fi(Kst, 0, LR)
                repmm = Format(Kst * 20 + 4, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                Call PrintLine(ZOfst, repmm)
                ' Zr.Nn and LB.Es are the same for every section.
                Gcl = Zr.Nn
                repmm = Format(Kst * 20 + 5, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                Call PrintLine(ZOfst, repmm)

                Gcl = Kjb.Kk(Kst, 0, LR)
                repmm = Format(Kst * 20 + 6, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.Jj(Kst, 0, LR)
                repmm = Format(Kst * 20 + 7, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.Se(Kst, 0, LR)
                repmm = Format(Kst * 20 + 8, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = LB.Es
                repmm = Format(Kst * 20 + 9, "00  ") & MdlString01.Format2(Gcl, "  ###0.00  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.Ef(Kst, 0, LR)
                repmm = Format(Kst * 20 + 10, "00  ") & MdlString01.Format2(Gcl, " ##0.00000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.Ww(Kst, 0, LR)
                repmm = Format(Kst * 20 + 11, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.Ks(Kst, 0, LR)
                repmm = Format(Kst * 20 + 12, "00  ") & MdlString01.Format2(Gcl, "  #0.0000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.wm(Kst, 0, LR)
                repmm = Format(Kst * 20 + 13, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                Call PrintLine(ZOfst, repmm)
                repmm = Format(Kst * 20 + 14, "00  ") & "    " & Kjb.Js(Kst, 0, LR)
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.K2(Kst, 0, LR)
                repmm = Format(Kst * 20 + 15, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                Call PrintLine(ZOfst, repmm)
                Gcl = Kjb.K3(Kst, 0, LR)
                repmm = Format(Kst * 20 + 16, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                Call PrintLine(ZOfst, repmm)
                ' The ratio Ww / wm is computed here rather than read. With wm = 0 the Double
                ' division yields Infinity or NaN instead of raising an error. For Ww = 0.12 and
                ' wm = 0.20, tag Kst*20 + 17 shows 0.60.
                Gcl = Kjb.Ww(Kst, 0, LR) / Kjb.wm(Kst, 0, LR)
                repmm = Format(Kst * 20 + 17, "00  ") & MdlString01.Format2(Gcl, "   #0.00  ")
                Call PrintLine(ZOfst, repmm)
            Next

            '-- T_, D0 は追加
            If LB.示方Sw = 1 And (LB.C0(2) > 0.0001 Or LB.C0(3) > 0.0001) Then
                ' The condition matches the one that added the extra forms above, written with And
                ' and Or. The tags in this table run 0, 1, 15, 16, 2 to 13, 17, 18.
                Call PrintLine(ZOfst, "$0  LG_243.PFM")
                If LB.検討底版 = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_243I2.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_243I3.PFM")
                End If
                For Kst = 0 To LB.検討底版 + 1
                    ' LB.T_ and LB.Gcl are read here, not the local T_ and Gcl of this method. The
                    ' local Gcl only holds each value briefly before formatting. T_, D0, Gcl, Dk,
                    ' Clim and GiA(1,0) repeat unchanged for every section.
                    Gcl = LB.T_
                    repmm = Format(Kst * 20 + 0, "00  ") & MdlString01.Format2(Gcl, "      ###  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = LB.D0
                    repmm = Format(Kst * 20 + 1, "00  ") & MdlString01.Format2(Gcl, "  ##0.000  ")
                    Call PrintLine(ZOfst, repmm)

                    ' C0, Se, Ef, Ww, wm, WL, cc, dd, Cd and HNT vary by section and side at case
                    ' index 0.
                    Gcl = Kjb.C0(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 15, "00  ") & MdlString01.Format2(Gcl, "  ##0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = LB.Gcl
                    repmm = Format(Kst * 20 + 16, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                    Call PrintLine(ZOfst, repmm)

                    Gcl = LB.Dk
                    repmm = Format(Kst * 20 + 2, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Se(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 3, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = LB.Es
                    repmm = Format(Kst * 20 + 4, "00  ") & MdlString01.Format2(Gcl, "  ###0.00  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Ef(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 5, "00  ") & MdlString01.Format2(Gcl, "##0.00000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Ww(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 6, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.wm(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 7, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.WL(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 8, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.cc(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 9, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.dd(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 10, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Cd(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 11, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = LB.Clim
                    repmm = Format(Kst * 20 + 12, "00  ") & MdlString01.Format2(Gcl, "   #0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = LB.GiA(1, 0)
                    repmm = Format(Kst * 20 + 13, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.HNT(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 17, "00  ") & MdlString01.Format2(Gcl, "#0.000000  ")
                    Call PrintLine(ZOfst, repmm)
                    repmm = Format(Kst * 20 + 18, "00  ") & "    " & Kjb.JION(Kst, 0, LR)
                    Call PrintLine(ZOfst, repmm)
                Next
            End If

            If LB.K2007Sw = 1 Then
                ' With K2007Sw = 1, LG_253 is added, followed by LG_253I2 or LG_253I3, chosen by
                ' 検討底版.
                Call PrintLine(ZOfst, "$0  LG_253.PFM")
                If LB.検討底版 = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_253I2.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_253I3.PFM")
                End If
                ' ND is declared inside the LR loop, so it is rebuilt on each pass. Its four
                ' entries cover Kst 0 to 3.
                Dim ND(3) As String
                ND(0) = "断 面 ①"
                ND(1) = "断 面 ②"
                ND(2) = "断 面 ③"
                ND(3) = "断 面 ④"
                For Kst = 0 To LB.検討底版 + 1
                    ' The section title goes to tag Kst*20 + 9 before that section's values at +0
                    ' to +8.
                    Call PrintLine(ZOfst, Format(Kst * 20 + 9, "00  ") & ND(Kst))
                    Gcl = Kjb.Ms(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 0, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Kk(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 1, "00  ") & MdlString01.Format2(Gcl, "  ##0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Jj(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 2, "00  ") & MdlString01.Format2(Gcl, " #0.00000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.B(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 3, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.dB(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 4, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = LB.GiA(1, 0)
                    repmm = Format(Kst * 20 + 5, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.SC_V(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 6, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.SC_4Fck(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 7, "00  ") & MdlString01.Format2(Gcl, "   ###0.0  ")
                    Call PrintLine(ZOfst, repmm)
                    repmm = Format(Kst * 20 + 8, "00  ") & "    " & Kjb.SC_HS(Kst, 0, LR)
                    Call PrintLine(ZOfst, repmm)
                Next
            End If

            ' The second SdGsw = 1 shear table reloads fck and reads the four-index arrays with
            ' last index 1 at case 0. It uses fck(1, 0) for every section, and it puts the circled
            ' labels at tags 95 and up.
            If LB.SdGsw = 1 Then
                '--------- LG_248 ##################
                fck(0, 0) = LB.GbC(0, 0)
                fck(0, 1) = LB.GbC(0, 1)
                fck(1, 0) = LB.GbC(1, 0)
                If LB.検討底版 = 0 Then
                    Call PrintLine(ZOfst, "$0  LG_247B.PFM")
                Else
                    Call PrintLine(ZOfst, "$0  LG_247C.PFM")
                End If
                For Kst = 0 To LB.検討底版 + 1
                    repmm = Format(Kst + 95, "00  ") & Mid("①②③④⑤", Kst + 1, 1)
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Vs(Kst, 0, LR)
                    repmm = Format(Kst * 20 + 0, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.BTd(Kst, 0, LR, 1)
                    repmm = Format(Kst * 20 + 1, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.BTp(Kst, 0, LR, 1)
                    repmm = Format(Kst * 20 + 2, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.BTn(Kst, 0, LR, 1)
                    repmm = Format(Kst * 20 + 3, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Fvcd(Kst, 0, LR, 1)
                    repmm = Format(Kst * 20 + 4, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = fck(1, 0)
                    repmm = Format(Kst * 20 + 5, "00  ") & MdlString01.Format2(Gcl, "    #0.00  ")
                    Call PrintLine(ZOfst, repmm)
                    Gcl = Kjb.Vcd(Kst, 0, LR, 1)
                    repmm = Format(Kst * 20 + 6, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    ' Tag +7 shows 0.7 times Vcd, computed here; for Vcd = 100 it prints 70.000.
                    Gcl = Kjb.Vcd(Kst, 0, LR, 1) * 0.7
                    repmm = Format(Kst * 20 + 7, "00  ") & MdlString01.Format2(Gcl, "####0.000  ")
                    Call PrintLine(ZOfst, repmm)
                    ' The JAS text goes to +9, leaving +8 unused in this table.
                    repmm = Format(Kst * 20 + 9, "00  ") & "    " & Kjb.JAS(Kst, 0, LR, 1)
                    Call PrintLine(ZOfst, repmm)
                Next
            End If
        Next

        ' Closing the main file after both LR passes writes PRINT03G.PDT out completely. The PZK
        ' files were already closed inside their own blocks.
        FileClose(ZOfst)

    End Sub


End Module
