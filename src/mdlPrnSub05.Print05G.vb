Option Strict Off
Option Explicit On

Partial Module mdlPrnSub05
    ''' <summary>
    ''' Writes PRINT05G.PDT for the buttress design: section forces per load case, effective height
    ''' and width, then the bending, shear, crack-width, bearing and LG_SCEX checks. Figure files
    ''' are created and closed along the way.
    ''' </summary>
    Public Sub Print05G()

        ' nfile holds whichever figure (.PZK) file is open at the moment, while pfile holds the
        ' report for the whole run; the same nfile variable is reused for every figure file
        ' created below.
        Dim nfile As Integer
        Dim pfile As Integer
        ' CurPoint and CurRect are shared by every figure in this routine; each figure sets both
        ' coordinates, and CurRect.f is called again for it, before the drawing call.
        Dim CurPoint As New CPoint
        Dim i As Integer
        Dim j As Integer
        Dim CurRect As New CRect
        Dim Mk(5) As Double
        Dim Fc(5) As Double
        Dim P As String
        Dim Ytop As Double
        Dim Ybtm As Double
        Dim Pmax As Double
        Dim H As Double
        Dim nRite As Boolean
        Dim wLD As LEnum.enm荷重
        Dim FceBlock As mdl構造体LB.enmDrawFlag
        ' s is read only in the effective-width heading; each optional section printed before that
        ' heading adds one to it.
        Dim s As Integer = 2
        ' Cs holds shear factors taken from GbC. Row 0 has one value per load case for the member
        ' shear check, and Cs(1, 0) is the single value the beam shear check prints.
        Dim Cs(2, 2) As Double
        Dim tx As Double
        Dim ty As Double
        Dim nn1 As Integer
        ' C is sized by ReDim just before the bending check and holds one GbA factor per load
        ' case, indexed by the case number j of that loop.
        Dim C() As Double
        Dim cnt As Integer
        ' sd is assigned on both branches of the bearing-check test, so it always has a numeral
        ' when the LG_SCEX item prints it.
        Dim sd As String
        ' Faces is replaced with a new CFaceList on each pass before it is handed to CenterLoad,
        ' so the list filled for the 常時 figure is not the one passed for the second case.
        Dim Faces As CFaceList

        '計算書出力
        pfile = FreeFile()
        ' OpenMode.Output replaces any earlier PRINT05G.PDT. The file stays open until the
        ' FileClose at the end, so an exception in between leaves it open.
        FileOpen(pfile, APPPATH & "\Print\PRINT05G.PDT", OpenMode.Output)
        ' Lines starting with $ name a layout file (.PFM) and, where a second name follows, a
        ' figure file (.PZK). The keyed lines after each one carry its field values. $1 starts a
        ' new page and $0 continues on the current one.
        PrintLine(pfile, "扶壁の設計")
        ' The header line is built from the data file name without its folder or extension.
        PrintLine(pfile, mdlCalTool.DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(CStr(DATAFILE))))
        ' $M0 and $M1 lines carry heading text rather than a layout name.
        PrintLine(pfile, "$M0 扶壁の設計")
        PrintLine(pfile, "$1  1行.pfm")

        PrintLine(pfile, "$M1 設計断面力")
        PrintLine(pfile, "$0  1行.pfm")

        ' Pattern 0 prints only the 常時 pass. Any other pattern adds a second pass, labelled 引き波時
        ' for pattern 2 and 地震時 otherwise.
        Dim n As Integer = IIf(LB.検討パターン = 0, 0, 1)

        ' Pass 0 is the 常時 case and pass 1 the second case. Each pass opens its own figure file
        ' and picks the water level for its case through Target荷重. It then draws the load figure
        ' and prints the ultimate set, plus the serviceability set in pass 0 only.
        For i = 0 To n
            If i = 0 Then
                PrintLine(pfile, "$0  LG_502.PFM      LG_502A.PZK")
                ' CreatePzkFile gives the file number that the drawing call and FileClose below
                ' use. Pass 0 writes LG_502A.PZK and pass 1 writes LG_502B.PZK, matching the names
                ' on the layout line printed just before.
                nfile = mdlPrnSub90.CreatePzkFile("LG_502A.PZK", "扶壁の設計 設計荷重 常時", 40, 21)
                PrintLine(pfile, "01  a) 常  時")
                ' Both passes use the same origin (X 1000, Y 500), since each figure goes into its
                ' own file.
                CurPoint.Y = 500
            ElseIf i = 1 Then
                PrintLine(pfile, "$1  LG_502.PFM      LG_502B.PZK")
                nfile = mdlPrnSub90.CreatePzkFile("LG_502B.PZK", "扶壁の設計 設計荷重 地震時", 40, 21)
                PrintLine(pfile, "01  " & IIf(LB.検討パターン = 2, "b) 引き波時", "b) 地震時"))
                CurPoint.Y = 500
            End If
            '水位選定
            wLD = LB.Target荷重(IIf(i = 0, LEnum.enm荷重番号.eno常時, LEnum.enm荷重番号.eno非常時))

            '作用荷重図面
            CurPoint.X = 1000
            ' Both heights are taken relative to 据付高, so the figure's vertical origin is the
            ' installation level.
            Ytop = LB.標高Max(wLD, 1) - LB.据付高()
            ' Ybtm uses 標高Min without the second argument that 標高Max receives. Both levels come
            ' from the wLD chosen for this pass.
            Ybtm = LB.標高Min(wLD) - LB.据付高()
            ' Pmax sets the horizontal extent of the load figure. It is chosen by the pattern, not
            ' by the pass i, so both passes draw with the same width. In pattern 2, residual water
            ' pressure is added only when 残留水圧考慮 is set.
            Select Case LB.検討パターン
                ' For example, in pattern 1 the second pass is labelled 地震時 and draws with the 地震時
                ' earth pressure plus the residual water pressure, and the 常時 pass uses that same
                ' width.
                Case 0
                    Pmax = LB.荷重土圧Max(LEnum.enm荷重.ekj常時) + LB.荷重残留水圧Max()
                Case 1
                    Pmax = LB.荷重土圧Max(LEnum.enm荷重.ekj地震時) + LB.荷重残留水圧Max()
                Case 2
                    If Not LB.残留水圧考慮 Then
                        Pmax = LB.荷重土圧Max(LEnum.enm荷重.ekj引波時) + LB.荷重引波圧Max()
                    Else
                        Pmax = LB.荷重土圧Max(LEnum.enm荷重.ekj引波時) + LB.荷重残留水圧Max() + LB.荷重引波圧Max()
                    End If
            End Select
            ' The rectangle runs from 0 to Pmax across and between Ybtm and Ytop vertically. It is
            ' the only data extent CenterLoad receives besides its 2500 and 1500 sizes.
            CurRect.f(0, Ytop, Pmax, Ybtm)
            Faces = New CFaceList
            If i = 0 Then
                ' The two calls differ only in the load-case number and the final argument: 1 for
                ' 常時 and 0 for the second case.
                Call mdlFigure51.CenterLoad(nfile, Faces, CurPoint, 2500, 1500, CurRect, LEnum.enm荷重番号.eno常時, 1)
            ElseIf i = 1 Then
                Call mdlFigure51.CenterLoad(nfile, Faces, CurPoint, 2500, 1500, CurRect, LEnum.enm荷重番号.eno非常時, 0)
            End If
            ' The figure file is closed before the next CreatePzkFile call reassigns nfile.
            FileClose(nfile)
            ' j = 0 is the ultimate (終局) set and j = 1 the serviceability (使用) set. The exit at i
            ' = 1, j = 1 means serviceability rows are printed for the 常時 case only, which is why
            ' the crack checks further down read index (1, 0, section).
            For j = 0 To 1
                ' nn1 shifts the printed row numbers after a "P" row. Once row cnt is printed as
                ' P, later rows print cnt + 1 - 1, so rows 0, 1 (P) and 2 read 1, P, 2 with no gap
                ' in the numbering.
                nn1 = 0
                ' nRite turns True once a section B or C block has been printed in this set. After
                ' that, every Pdw row in the set uses LG_510B, whatever the row count.
                nRite = False
                ' Only the first pass has a serviceability set, and its page starts with $1.
                If i = 1 And j = 1 Then
                    Exit For
                ElseIf i = 0 And j = 1 Then
                    PrintLine(pfile, "$1  LG_510A.PFM")
                Else
                    PrintLine(pfile, "$0  LG_510A.PFM")
                End If
                If j = 0 Then
                    PrintLine(pfile, "00  終局")
                Else
                    PrintLine(pfile, "00  使用")
                End If
                ' FCn(j, i) is the row count. With zero rows, no load rows are printed, and
                ' because the section blocks depend on a row index, no B or C block is printed
                ' either.
                For cnt = 0 To Kjd.FCn(j, i) - 1
                    ' Each load row opens its own LG_510B record and fills keys 01 to 09. Key 01
                    ' holds the row number, or P.
                    PrintLine(pfile, "$0  LG_510B.PFM")
                    ' FCh(j, i, cnt) = 2 marks a P row; any other value prints a number.
                    If (Kjd.FCh(j, i, cnt) <> 2) Then
                        ' The number is right-aligned in a width of 3.
                        PrintLine(pfile, "01  " & MdlString01.ValToStr(cnt + 1 + nn1, "##0", 3))
                    Else
                        PrintLine(pfile, "01    " & "P")
                        nn1 = -1
                    End If

                    ' A coefficient of exactly 1 prints as blanks instead of "1.0 x".
                    If Kjd.FCc(j, i, cnt) = 1 Then
                        P = "     "
                    Else
                        ' Any other coefficient prints with one decimal and a trailing x, so 1.5
                        ' prints as "1.5 x".
                        P = MdlString01.ValToStr(Kjd.FCc(j, i, cnt), "0.0", 3) & " " & "x"
                    End If
                    PrintLine(pfile, "02  " & P)
                    ' Keys 02 to 05 each end in x, so on the printed row they read as a product
                    ' whose factors are the coefficient, FCa, fcd and FCb.
                    PrintLine(pfile, "03  " & MdlString01.ValToStr(Kjd.FCa(j, i, cnt), "##0.000", 7) & " " & "x ")
                    PrintLine(pfile, "04  " & MdlString01.ValToStr(Kjd.fcd(j, i, cnt), "0.00", 4) & " " & "x")
                    ' P rows leave key 05 empty.
                    If Kjd.FCh(j, i, cnt) <> 2 Then
                        PrintLine(pfile, "05  " & MdlString01.ValToStr(Kjd.FCb(j, i, cnt), "##0.000", 7) & " " & "x")
                    End If
                    ' NFhk selects the width printed at key 06. With 全巾 3.000, NFhk = 0 prints
                    ' 3.000 and any other value prints 1.500.
                    If LB.NFhk = 0 Then
                        PrintLine(pfile, "06  " & MdlString01.ValToStr(LB(LEnum.enm寸法.esz全巾), "#0.000", 6))
                    Else 'ＮＦ基礎 81以降 フーチング巾=1/2Hw
                        PrintLine(pfile, "06  " & MdlString01.ValToStr(LB(LEnum.enm寸法.esz全巾) / 2, "#0.000", 6))
                    End If
                    ' FCe and FCf print in a width of 8 and FCg in a width of 10, all with three
                    ' decimals.
                    PrintLine(pfile, "07  " & MdlString01.ValToStr(Kjd.FCe(j, i, cnt), "###0.000", 8))

                    PrintLine(pfile, "08  " & MdlString01.ValToStr(Kjd.FCf(j, i, cnt), "###0.000", 8))

                    PrintLine(pfile, "09  " & MdlString01.ValToStr(Kjd.FCg(j, i, cnt), "#####0.000", 10))

                    ' A section C block is inserted right after the load row whose index equals
                    ' FCna(j, i, 2). An index of 0, or one not below FCn(j, i), never matches, so
                    ' the block is then left out. When the C and B indices name the same row, C
                    ' prints before B.
                    If Kjd.FCna(j, i, 2) > 0 And cnt = Kjd.FCna(j, i, 2) Then
                        ' The Pdw rows appear only for pattern 1, in the second pass, with DsSw =
                        ' 1, and only when DsPdw exceeds 0.001. Otherwise the plain LG_510C layout
                        ' is used.
                        If LB.検討パターン = 1 And i = 1 And LB.DsSw = 1 Then ' 水抜き設計
                            ' The 0.001 threshold treats a near-zero Pdw as absent, so such a case
                            ' falls back to the plain LG_510C layout with no Pdw row.
                            If Kjd.DsPdw(2) > 0.001 Then
                                ' LG_510F is chosen only when the set has 13 or more load rows and
                                ' no section block has yet been printed in it. For example, with
                                ' FCn = 15 the first Pdw row uses LG_510F, and a later one, after
                                ' nRite is set, uses LG_510B.
                                If Kjd.FCn(j, i) < 13 Or nRite = True Then
                                    PrintLine(pfile, "$0  LG_510B.PFM")
                                Else
                                    PrintLine(pfile, "$0  LG_510F.PFM")
                                End If
                                ' The Pdw row reuses keys 01 to 09 of the load-row layout, with
                                ' blanks in keys 02 and 06. It reads index 2 of the Ds arrays, the
                                ' slot that belongs to section C.
                                PrintLine(pfile, "01  " & "Pdw")
                                PrintLine(pfile, "02      ")
                                PrintLine(pfile, "03  " & MdlString01.ValToStr(Kjd.DsPdw(2), "##0.000", 7) & " " & "x ")
                                PrintLine(pfile, "04  " & MdlString01.ValToStr(Kjd.DsGf(2), "0.00", 4) & " " & "x")
                                PrintLine(pfile, "05  " & MdlString01.ValToStr(Kjd.DsBB(2), "##0.000", 7))
                                PrintLine(pfile, "06  ")
                                PrintLine(pfile, "07  " & MdlString01.ValToStr(Kjd.DsHdw(2), "###0.000", 8))
                                PrintLine(pfile, "08  " & MdlString01.ValToStr(Kjd.DsGy(2), "###0.000", 8))
                                PrintLine(pfile, "09  " & MdlString01.ValToStr(Kjd.DsMdw(2), "#####0.000", 10))


                                ' LG_510G prints SA and MA at index 2, and the C block below
                                ' prints SA2 and MA2 for the same index. So SA and MA for a
                                ' section appear only when a Pdw row was printed for it.
                                PrintLine(pfile, "$0  LG_510G.PFM")
                                PrintLine(pfile, "07  " & MdlString01.ValToStr(Kjd.SA(j, i, 2), "###0.000", 8))
                                PrintLine(pfile, "08  " & MdlString01.ValToStr(Kjd.MA(j, i, 2), "#####0.000", 10))
                            Else
                                PrintLine(pfile, "$0  LG_510C.PFM")
                            End If
                        Else
                            PrintLine(pfile, "$0  LG_510C.PFM")
                        End If

                        ' The C block fills keys 00 to 06 except key 04, and its label is a
                        ' full-width letter.
                        PrintLine(pfile, "00  " & "Ｃ ")
                        PrintLine(pfile, "01  " & MdlString01.ValToStr(Kjd.SA2(j, i, 2), "###0.000", 8))
                        PrintLine(pfile, "02  " & MdlString01.ValToStr(Kjd.YA(j, i, 2), "###0.000", 8))
                        PrintLine(pfile, "03  " & MdlString01.ValToStr(Kjd.MA2(j, i, 2), "#####0.000", 10))

                        PrintLine(pfile, "05  " & MdlString01.ValToStr(Kjd.YB(j, i, 2), "###0.000", 8))
                        PrintLine(pfile, "06  " & MdlString01.ValToStr(Kjd.MAZ(j, i, 2), "#####0.000", 10))
                        nRite = True
                    End If

                    ' The B block follows the same steps as the C block, using index 1 of FCna,
                    ' the Ds arrays, SA, MA, SA2, YA, MA2, YB and MAZ.
                    If Kjd.FCna(j, i, 1) > 0 And cnt = Kjd.FCna(j, i, 1) Then
                        If LB.検討パターン = 1 And i = 1 And LB.DsSw = 1 Then ' 水抜き設計
                            If Kjd.DsPdw(1) > 0.001 Then
                                If Kjd.FCn(j, i) < 13 Or nRite = True Then
                                    PrintLine(pfile, "$0  LG_510B.PFM")
                                Else
                                    PrintLine(pfile, "$0  LG_510F.PFM")
                                End If
                                PrintLine(pfile, "01  " & "Pdw")
                                PrintLine(pfile, "02      ")
                                PrintLine(pfile, "03  " & MdlString01.ValToStr(Kjd.DsPdw(1), "##0.000", 7) & " " & "x ")
                                PrintLine(pfile, "04  " & MdlString01.ValToStr(Kjd.DsGf(1), "0.00", 4) & " " & "x")
                                PrintLine(pfile, "05  " & MdlString01.ValToStr(Kjd.DsBB(1), "##0.000", 7))
                                PrintLine(pfile, "06  ")
                                PrintLine(pfile, "07  " & MdlString01.ValToStr(Kjd.DsHdw(1), "###0.000", 8))
                                PrintLine(pfile, "08  " & MdlString01.ValToStr(Kjd.DsGy(1), "###0.000", 8))
                                PrintLine(pfile, "09  " & MdlString01.ValToStr(Kjd.DsMdw(1), "#####0.000", 10))


                                PrintLine(pfile, "$0  LG_510G.PFM")
                                PrintLine(pfile, "07  " & MdlString01.ValToStr(Kjd.SA(j, i, 1), "###0.000", 8))
                                PrintLine(pfile, "08  " & MdlString01.ValToStr(Kjd.MA(j, i, 1), "#####0.000", 10))
                            Else
                                PrintLine(pfile, "$0  LG_510C.PFM")
                            End If
                        Else
                            PrintLine(pfile, "$0  LG_510C.PFM")
                        End If
                        PrintLine(pfile, "00  " & "Ｂ ")
                        PrintLine(pfile, "01  " & MdlString01.ValToStr(Kjd.SA2(j, i, 1), "###0.000", 8))
                        PrintLine(pfile, "02  " & MdlString01.ValToStr(Kjd.YA(j, i, 1), "###0.000", 8))
                        PrintLine(pfile, "03  " & MdlString01.ValToStr(Kjd.MA2(j, i, 1), "#####0.000", 10))

                        PrintLine(pfile, "05  " & MdlString01.ValToStr(Kjd.YB(j, i, 1), "###0.000", 8))
                        PrintLine(pfile, "06  " & MdlString01.ValToStr(Kjd.MAZ(j, i, 1), "#####0.000", 10))
                        nRite = True
                    End If


                Next

                '配力鉄筋
                If LB.検討パターン = 1 And i = 1 And LB.DsSw = 1 Then ' 水抜き設計
                    ' Index 0 of the Ds arrays belongs to the rows printed after the load loop,
                    ' just as indices 1 and 2 belong to sections B and C.
                    If Kjd.DsPdw(0) > 0.001 Then
                        ' This Pdw row uses FCn and nRite as the load loop of the same set left
                        ' them. A set that printed a B or C block therefore always gets LG_510B
                        ' here.
                        If Kjd.FCn(j, i) < 13 Or nRite = True Then
                            PrintLine(pfile, "$0  LG_510B.PFM")
                        Else
                            PrintLine(pfile, "$0  LG_510F.PFM")
                        End If
                        PrintLine(pfile, "01  " & "Pdw")
                        PrintLine(pfile, "02      ")
                        PrintLine(pfile, "03  " & MdlString01.ValToStr(Kjd.DsPdw(0), "##0.000", 7) & " " & "x ")
                        PrintLine(pfile, "04  " & MdlString01.ValToStr(Kjd.DsGf(0), "0.00", 4) & " " & "x")
                        PrintLine(pfile, "05  " & MdlString01.ValToStr(Kjd.DsBB(0), "##0.000", 7))
                        PrintLine(pfile, "06  ")
                        PrintLine(pfile, "07  " & MdlString01.ValToStr(Kjd.DsHdw(0), "###0.000", 8))
                        PrintLine(pfile, "08  " & MdlString01.ValToStr(Kjd.DsGy(0), "###0.000", 8))
                        PrintLine(pfile, "09  " & MdlString01.ValToStr(Kjd.DsMdw(0), "#####0.000", 10))
                    End If
                End If

                '底版後壁
                PrintLine(pfile, "$0  LG_510D.PFM")
                ' Index 0 of SA and MA is the one printed for the base-slab back wall.
                PrintLine(pfile, "01  " & MdlString01.ValToStr(Kjd.SA(j, i, 0), "###0.000", 8))
                ' The LG_510D pair is printed for every set, including a set with no load rows.
                PrintLine(pfile, "02  " & MdlString01.ValToStr(Kjd.MA(j, i, 0), "#####0.000", 10))
            Next
        Next

        '有効高さの検討が必要なら
        If LB.形状種類 <> 2 And LB.設計基準仕様 = 1 Then
            ' This heading appears only for 形状種類 other than 2. 設計基準仕様 = 1 prints the LB_525 or
            ' LB_529 pages, 0 prints the LB_527 page, and any other value skips the section.
            PrintLine(pfile, "$M1 扶壁の有効高さ")
            ' With SW_Fk_d = 1 the page is a numeric table (LB_525). Otherwise each buttress gets
            ' written-out formula lines (LB_529), and the figure adds a top view.
            If SW_Fk_d = 1 Then
                PrintLine(pfile, "$1  LB_525A.PFM     LB_525.PZK")
                ' The side view uses the total height and total depth as its extent, with the
                ' origin at X 600, Y 700 and the 左下 adjustment.
                nfile = mdlPrnSub90.CreatePzkFile("LB_525.PZK", "扶壁の設計 扶壁の有効高さ", 45, 15)
                CurPoint.X = 600
                CurPoint.Y = 700
                CurRect.f(0, LB(LEnum.enm寸法.esz全高さ), LB(LEnum.enm寸法.esz全奥行), 0)

                ' The flags are combined by addition, so each must be a distinct bit for the sum
                ' to act as Or.
                FceBlock = mdl構造体LB.enmDrawFlag.BLOCK_MSN + mdl構造体LB.enmDrawFlag.BLOCK_NO_DIM_L
                Call mdlFigure01.BlockSide(nfile, CurPoint, 1500, 1500, CurRect, LEnum.enm調整種類.eat左下, FceBlock)
                FileClose(nfile)
                ' The back angle is converted from radians to degrees for printing, so 0.5236
                ' prints as 30.000. Math.Cos below still needs the unconverted radian value.
                H = LB(LEnum.enm寸法.eszC扶壁背角) * 180 / 3.141592653589793

                P = "002 " & MdlString01.Format2(H, "#0.000")
                PrintLine(pfile, P)

                ' H is reused for each value on this page; here the front wall thickness goes out
                ' unchanged at key 003.
                H = LB(LEnum.enm寸法.esz前壁厚)

                P = "003 " & Format(H, "0.000")
                PrintLine(pfile, P)

                ' This is the front wall thickness divided by cos α. For example, 0.500 / cos 30°
                ' = 0.577.
                H = LB(LEnum.enm寸法.esz前壁厚) / Math.Cos(LB(LEnum.enm寸法.eszC扶壁背角))

                P = "004 " & Format(H, "0.000")
                PrintLine(pfile, P)

                ' LB_525B opens the table. Each buttress then adds one LB_525C record with keys
                ' 000 to 005.
                PrintLine(pfile, "$0  LB_525B.PFM")

                For j = 0 To LB.検討扶壁数 - 1
                    PrintLine(pfile, "$0  LB_525C.PFM")


                    ' The label reads d1, d2 and so on, and the "# " pattern adds a trailing space
                    ' after the digit.
                    PrintLine(pfile, "000 " & "d" & Format(j + 1, "# "))
                    ' YkA, YkB, YkC, dA and dB are printed at index 0 of their second dimension,
                    ' each with its own precision. Nothing is computed here.
                    H = Kjd.YkA(j, 0) : P = "001 " & MdlString01.Format2(H, "##0.0") : PrintLine(pfile, P)
                    H = Kjd.YkB(j, 0) : P = "002 " & MdlString01.Format2(H, "#0.000") : PrintLine(pfile, P)
                    H = Kjd.YkC(j, 0) : P = "003 " & MdlString01.Format2(H, "#0.0") : PrintLine(pfile, P)
                    H = Kjd.dA(j, 0) : P = "004 " & MdlString01.Format2(H, "#0") : PrintLine(pfile, P)
                    H = Kjd.dB(j, 0) : P = "005 " & MdlString01.Format2(H, "##0.0") : PrintLine(pfile, P)
                Next
            Else
                PrintLine(pfile, "$1  LB_529B.PFM     LB_529.PZK")
                '扶壁の設計 扶壁の有効高さ
                nfile = mdlPrnSub90.CreatePzkFile("LB_529.PZK", "扶壁の設計 扶壁の有効高さ", 45, 49)
                CurPoint.X = 600
                CurPoint.Y = 700
                CurRect.f(0, LB(LEnum.enm寸法.esz全高さ), LB(LEnum.enm寸法.esz全奥行), 0)

                ' BLOCK_CRS_ONLY takes the place of BLOCK_NO_DIM_L for this side view, while the
                ' top view below keeps BLOCK_NO_DIM_L.
                FceBlock = mdl構造体LB.enmDrawFlag.BLOCK_MSN + mdl構造体LB.enmDrawFlag.BLOCK_CRS_ONLY
                Call mdlFigure01.BlockSide(nfile, CurPoint, 1500, 1500, CurRect, LEnum.enm調整種類.eat左下, FceBlock)
                ' The top view is placed at Y 2900, 2200 below the side view, at the same X.
                CurPoint.X = 600
                CurPoint.Y = 2900
                FceBlock = mdl構造体LB.enmDrawFlag.BLOCK_MSN + mdl構造体LB.enmDrawFlag.BLOCK_NO_DIM_L
                Call mdlFigure01.BlockTop(nfile, CurPoint, 1500, 1500, 10, FceBlock)
                FileClose(nfile)
                H = LB(LEnum.enm寸法.eszC扶壁背角) * 180 / 3.141592653589793
                ' The degree sign is part of the format pattern, so it follows the number in the
                ' output.
                P = "002 " & MdlString01.Format2(H, "#0.000°")
                PrintLine(pfile, P)
                For j = 0 To LB.検討扶壁数 - 1
                    ' Keys 11 to 15 belong to buttress 1 and 21 to 25 to buttress 2, one block of
                    ' ten per buttress.
                    P = Format(11 + j * 10, "00  ") & "d" & Format(j + 1, "0") & " =" & MdlString01.Format2(Kjd.YkA(j, 0), "###0.0") & " x cosα - d" & Format(j + 1, "0") & "'"
                    PrintLine(pfile, P)
                    ' The row shows YkB minus dA equal to YkC, but the subtraction is not redone
                    ' here. All three numbers print as Kjd holds them, for example 120.0, 10.0 and
                    ' 110.0.
                    P = Format(12 + j * 10, "00  ") & "=" & MdlString01.Format2(Kjd.YkB(j, 0), "###0.0") & " - " & MdlString01.Format2(Kjd.dA(j, 0), "##0.0") & "  =" & MdlString01.Format2(Kjd.YkC(j, 0), "###0.0") & " (cm)"
                    PrintLine(pfile, P)
                    ' Keys 13 and 14 (23 and 24 for the second buttress) carry fixed text, so only
                    ' keys 11, 12 and 15 depend on data.
                    P = Format(13 + j * 10, "00  ") & "(有効高さ)"
                    PrintLine(pfile, P)
                    P = Format(14 + j * 10, "00  ") & "d = d" & Format(j + 1, "0") & " - t'/2"
                    PrintLine(pfile, P)
                    ' Key 15 completes d = d1 - t'/2 with YkC, YkD and dB as stored. For example,
                    ' YkC 110.0 and YkD 40.0 print beside dB 90.0 when Kjd holds that result.
                    P = Format(15 + j * 10, "00  ") & "=" & MdlString01.Format2(Kjd.YkC(j, 0), "###0.0") & " -" & MdlString01.Format2(Kjd.YkD(j, 0), "##0.0") & "/2 =" & MdlString01.Format2(Kjd.dB(j, 0), "###0.0") & " (cm)"
                    PrintLine(pfile, P)


                Next
            End If

            s = s + 1

        ElseIf LB.形状種類 <> 2 And LB.設計基準仕様 = 0 Then '私設計は頂版に関してのみ高さdに関する報告が必要
            PrintLine(pfile, "$M1 扶壁の有効高さ")
            ' This branch prints only a side view with BLOCK_D_ONLY and one formula line per
            ' buttress, h minus dA equal to dB.
            PrintLine(pfile, "$1  LB_527A.PFM     LB_527.PZK")
            'd:手動入力１
            nfile = mdlPrnSub90.CreatePzkFile("LB_527.PZK", "扶壁の設計 扶壁の有効高さ", 45, 15)
            CurPoint.X = 600
            CurPoint.Y = 700
            CurRect.f(0, LB(LEnum.enm寸法.esz全高さ), LB(LEnum.enm寸法.esz全奥行), 0)

            FceBlock = mdl構造体LB.enmDrawFlag.BLOCK_MSN + mdl構造体LB.enmDrawFlag.BLOCK_D_ONLY
            Call mdlFigure01.BlockSide(nfile, CurPoint, 1500, 1500, CurRect, LEnum.enm調整種類.eat左下, FceBlock)
            FileClose(nfile)

            For j = 0 To LB.検討扶壁数 - 1
                ' Keys start at 002 for the first buttress and step by one per buttress.
                P = Format(j + 2, "000 ") & "d" & Format(j + 1, "#") & " = " & MdlString01.Format2(Kjd.h(j, 0), "##0.0") & " - " & MdlString01.Format2(Kjd.dA(j, 0), "#0.0") & " = " & MdlString01.Format2(Kjd.dB(j, 0), "##0.0") & " (cm)"
                PrintLine(pfile, P)
            Next

            s = s + 1
        End If

        'かぶり(11)が０の時
        If LB.NFhk = 1 And LB.かぶり(11) < 0.0001 Then
            PrintLine(pfile, "$0  2行.pfm")
            PrintLine(pfile, "$M1 扶壁の有効幅")

            ' FhkBe = 0 uses the LB_526D and LB_526E layouts with figureF53. Any other value uses
            ' LB_526B and LB_526C with figureF54. Both branches write to the same file name,
            ' LB_526.PZK.
            If LB.FhkBe = 0 Then
                '断面に対する有効幅の数値を追加
                PrintLine(pfile, "$0  LB_526D.PFM     LB_526.PZK")

                ' Key 03 of LB_526D reads WkBB for buttress 0 at index 4, the same value the first
                ' LB_526E block prints at its own key 03.
                P = "03  " & MdlString01.Format2(Kjd.WkBB(0, 0, 4), "##0.0")
                PrintLine(pfile, P)

                nfile = mdlPrnSub90.CreatePzkFile("LB_526.PZK", "扶壁の設計 応力度計算（凡例）", 40, 20)
                CurPoint.X = 300
                CurPoint.Y = 200
                CurRect.f(0, 1000, 1500, 0)
                ' The origin X 300, Y 200 and the 1000 by 1500 rectangle are fixed values, not
                ' taken from the structure's dimensions.
                Call mdlFigure50.figureF53(nfile, CurPoint, 1500, 1200, CurRect)
                FileClose(nfile)
                For j = 0 To LB.検討扶壁数 - 1
                    PrintLine(pfile, "$0  LB_526E.PFM")
                    ' Each buttress gets a block labelled be1, be2 and so on. Keys 02 to 07 print
                    ' WkBB indices in the order 2, 4, 0, 1, 3, 5, and key 08 prints B.
                    PrintLine(pfile, "00  be" & Format(j + 1, "#"))
                    'B計算用BB2

                    P = "02  " & MdlString01.Format2(Kjd.WkBB(j, 0, 2), "###0.0")
                    PrintLine(pfile, P)

                    P = "03  " & MdlString01.Format2(Kjd.WkBB(j, 0, 4), "##0.0")
                    PrintLine(pfile, P)

                    P = "04  " & MdlString01.Format2(Kjd.WkBB(j, 0, 0), "##0.0")
                    PrintLine(pfile, P)

                    P = "05  " & MdlString01.Format2(Kjd.WkBB(j, 0, 1), "#0.0")
                    PrintLine(pfile, P)

                    P = "06  " & MdlString01.Format2(Kjd.WkBB(j, 0, 3), "##0.0")
                    PrintLine(pfile, P)

                    P = "07  " & MdlString01.Format2(Kjd.WkBB(j, 0, 5), "##0.0")
                    PrintLine(pfile, P)

                    P = "08  " & MdlString01.Format2(Kjd.B(j, 0), "##0.0")
                    PrintLine(pfile, P)
                Next
            Else
                ' In this branch the heading text itself and the spacing length are printed as
                ' keys 001 and 002 before the figure is drawn.
                PrintLine(pfile, "$0  LB_526B.PFM     LB_526.PZK")

                ' s numbers this heading. It starts at 2 and gains one for the effective-height
                ' section. For example, 形状種類 0 with that section prints "5-3." here, while 形状種類 2
                ' skips the section and prints "4-2.".
                PrintLine(pfile, "001 " & IIf(LB.形状種類 < 2, "5", "4") & "-" & Format(s, "#") & ".扶壁の有効幅")
                ' The length is scaled by 100, as tx and ty are, to match the other width figures
                ' on this page.
                P = "002 " & MdlString01.Format2(LB(LEnum.enm寸法.esz扶壁間長) * 100, "##0.0")
                PrintLine(pfile, P)
                nfile = mdlPrnSub90.CreatePzkFile("LB_526.PZK", "扶壁の設計 応力度計算（凡例）", 40, 20)
                CurPoint.X = 300
                CurPoint.Y = 200
                CurRect.f(0, 1000, 1500, 0)
                Call mdlFigure50.figureF54(nfile, CurPoint, 1500, 1200, CurRect)
                FileClose(nfile)
                ' Each buttress block carries WkBB indices 0 to 3 at keys 001 to 004 and B at key
                ' 005. Indices 4 and 5 are not printed in this layout.
                For j = 0 To LB.検討扶壁数 - 1
                    PrintLine(pfile, "$0  LB_526C.PFM")
                    PrintLine(pfile, "000 " & "be" & Format(j + 1, "#"))

                    P = "001 " & MdlString01.Format2(Kjd.WkBB(j, 0, 0), "#0.0")
                    PrintLine(pfile, P)

                    P = "002 " & MdlString01.Format2(Kjd.WkBB(j, 0, 1), "#0.0")
                    PrintLine(pfile, P)

                    P = "003 " & MdlString01.Format2(Kjd.WkBB(j, 0, 2), "###0.0")
                    PrintLine(pfile, P)

                    P = "004 " & MdlString01.Format2(Kjd.WkBB(j, 0, 3), "##0.0")
                    PrintLine(pfile, P)

                    P = "005 " & MdlString01.Format2(Kjd.B(j, 0), "##0.0")
                    PrintLine(pfile, P)
                Next
            End If

            s = s + 1
        End If
        PrintLine(pfile, "$M1 部材の検討")
        PrintLine(pfile, "$1  1行.pfm")

        s = s + 1

        ' The material block pairs its keys. Keys 01, 02, 04 and 05 take column 0 of GmS, fyd, GmC
        ' and fcd, and keys 11, 12, 14 and 15 take column 1. Fyk1 and Fck print once, at keys 00
        ' and 03, and key 13 is not written.
        PrintLine(pfile, "$0  LG_230A.PFM     LG_230A.PZK")
        PrintLine(pfile, "00  " & MdlString01.Format2(LB.Fyk1, "##0.0"))

        PrintLine(pfile, "01  " & MdlString01.Format2(LB.GmS(0, 0), "0.00"))

        PrintLine(pfile, "11  " & MdlString01.Format2(LB.GmS(0, 1), "0.00"))

        PrintLine(pfile, "02  " & MdlString01.Format2(Zr.fyd(0), "##0.0")) '引張主鉄筋が降伏点

        PrintLine(pfile, "12  " & MdlString01.Format2(Zr.fyd(1), "##0.0"))

        PrintLine(pfile, "03  " & MdlString01.Format2(LB.Fck, "#0.0"))

        PrintLine(pfile, "04  " & MdlString01.Format2(LB.GmC(0, 0), "0.00"))

        PrintLine(pfile, "14  " & MdlString01.Format2(LB.GmC(0, 1), "0.00"))

        PrintLine(pfile, "05  " & MdlString01.Format2(Zr.fcd(0), "#0.0"))

        PrintLine(pfile, "15  " & MdlString01.Format2(Zr.fcd(1), "#0.0"))

        'ここから示方(H19)と6工(H24)で流れが違う
        If LB.SdGsw = 0 Then
            ' SdGsw decides the item numbering. With 0 this block is item ⅱ); with 1, LG_230B is
            ' inserted first and the numbering moves up by one.
            PrintLine(pfile, "$0  LG_530A.PFM")
            PrintLine(pfile, "00  ⅱ)")
        Else
            PrintLine(pfile, "$0  LG_230B.PFM")
            PrintLine(pfile, "$0  LG_530A.PFM")
            PrintLine(pfile, "00  ⅲ)")
        End If

        ' The LG_230C layout is used only when both 示方Sw and K2007Sw are 0; if either is set,
        ' CW_DKG17 is used. The same rule picks the LG_560 layouts and the row sets below.
        If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
            PrintLine(pfile, "$0  LG_230C.PFM     LG_230C.PZK")
        Else
            PrintLine(pfile, "$0  CW_DKG17.PFM    CW_DKG17.PZK")
        End If

        ' Wlim(0) and Wlim(1) print to four decimals, for example 0.0050.
        PrintLine(pfile, "$0  LG_230Wlim表.pfm")
        PrintLine(pfile, "00  " & MdlString01.Format2(LB.Wlim(0), "#0.0000"))
        PrintLine(pfile, "01  " & MdlString01.Format2(LB.Wlim(1), "#0.0000"))


        If LB.SdGsw = 0 Then
            ' The next two items follow the same shift: ⅱ) and ⅲ) with SdGsw = 0, and ⅲ) and ⅳ)
            ' otherwise. sd below continues from there.
            PrintLine(pfile, "$0  LG_530B.PFM")
            PrintLine(pfile, "00  ⅱ)")
            PrintLine(pfile, "01  ⅲ)")
        Else
            PrintLine(pfile, "$0  LG_230D.PFM")
            PrintLine(pfile, "$0  LG_530B.PFM")
            PrintLine(pfile, "00  ⅲ)")
            PrintLine(pfile, "01  ⅳ)")
        End If

        ' sd carries the next roman numeral, so the LG_SCEX item continues whichever items were
        ' printed before it. With no bearing check it is ⅳ) or ⅴ); after the bearing check it is ⅴ) or
        ' ⅵ), depending on SdGsw.
        If LB.示方Sw = 1 And LB.C0(5) > 0.0001 Then
            ' The bearing check heading appears when 示方Sw = 1 and C0(5) exceeds 0.0001. The same
            ' test decides whether the LG_561 rows are printed further down.
            PrintLine(pfile, "$0  RCF_HGK32.PFM   RCF_HGK32.PZK")
            If LB.SdGsw = 0 Then
                PrintLine(pfile, "00  ⅳ)")
                sd = "ⅴ)"
            Else
                PrintLine(pfile, "00  ⅴ)")
                sd = "ⅵ)"
            End If
            PrintLine(pfile, "$0  RCF_HGK52.PFM")
            PrintLine(pfile, "$0  RCF_HGK53.PFM   RCF_HGK53.PZK")
        Else
            ' IIf returns Object, and Option Strict Off lets it convert to the String sd.
            sd = IIf(LB.SdGsw = 0, "ⅳ)", "ⅴ)")
        End If
        If LB.K2007Sw = 1 Then
            ' The LG_SCEX item is printed only when K2007Sw = 1. Its rows appear at the end of the
            ' report under LG_253.
            PrintLine(pfile, "$0  LG_SCEX.PFM")
            PrintLine(pfile, "00  " & sd)
        End If
        ' Counts of 1 and 2 have their own layouts. Every other count falls to the C layout.
        If LB.形状種類 <> 2 And LB.設計基準仕様 = 0 Then
            ' The 531 layouts go with the LB_527 effective-height branch, and every other
            ' combination uses the 532 layouts.
            If LB.検討扶壁数 = 1 Then
                PrintLine(pfile, "$1  LG_531A.PFM")
            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(pfile, "$1  LG_531B.PFM")
            Else
                PrintLine(pfile, "$1  LG_531C.PFM")
            End If
        Else
            If LB.検討扶壁数 = 1 Then
                PrintLine(pfile, "$1  LG_532A.PFM")
            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(pfile, "$1  LG_532B.PFM")
            Else
                PrintLine(pfile, "$1  LG_532C.PFM")
            End If
        End If
        '可塑部長tx 扶壁高さty
        tx = (LB(LEnum.enm寸法.esz底版奥行) - LB(LEnum.enm寸法.esz前壁厚) - LB(LEnum.enm寸法.esz扶壁頂長)) * 100 '可塑部長tx
        ' Both lengths are differences of LB dimensions multiplied by 100. For example, 底版奥行 5.0,
        ' 前壁厚 0.5 and 扶壁頂長 1.0 give tx = 350.00, and 全高さ 8.0, 底版厚 1.0 and 扶壁背高 2.0 give ty =
        ' 500.00.
        ty = (LB(LEnum.enm寸法.esz全高さ) - LB(LEnum.enm寸法.esz底版厚) - LB(LEnum.enm寸法.esz扶壁背高)) * 100     '扶壁高さty

        ' Row keys are j * 20 + offset, with offsets 0 to 16 in use, so each buttress stays inside
        ' its own block of 20 two-digit keys.
        For j = 0 To LB.検討扶壁数 - 1

            '配筋
            P = Format(j * 20 + 0, "00   ") & 鉄筋径(Kjd.Tk1(j), LEnum.eti鉄筋Info.呼称)
            ' The bar name comes from 鉄筋径 with the 呼称 field and follows three spaces, while the
            ' count at key 01 follows two.
            PrintLine(pfile, P)
            P = Format(j * 20 + 1, "00  ")

            P = P & MdlString01.Format2(Kjd.Tpt1(j), "##0")
            PrintLine(pfile, P)

            ' A Tpt2 of zero or less means there is no second bar layer. "---" is written to both
            ' keys so the row still shows a placeholder. The hyphens in the Format pattern pass
            ' through literally, giving for example "11   ---".
            If Kjd.Tpt2(j) > 0 Then
                P = Format(j * 20 + 11, "00   ") & 鉄筋径(Kjd.Tk2(j), LEnum.eti鉄筋Info.呼称)
                PrintLine(pfile, P)
                P = Format(j * 20 + 12, "00  ")

                P = P & MdlString01.Format2(Kjd.Tpt2(j), "##0")
                PrintLine(pfile, P)
            Else
                P = Format(j * 20 + 11, "00   ---")
                PrintLine(pfile, P)
                P = Format(j * 20 + 12, "00  ---")
                PrintLine(pfile, P)
            End If
            ' The third layer follows the same rule, using Tpt3 and keys 13 and 14.
            If Kjd.Tpt3(j) > 0 Then
                P = Format(j * 20 + 13, "00   ") & 鉄筋径(Kjd.Tk3(j), LEnum.eti鉄筋Info.呼称)
                PrintLine(pfile, P)
                P = Format(j * 20 + 14, "00  ")
                P = P & MdlString01.Format2(Kjd.Tpt3(j), "##0")
                PrintLine(pfile, P)
            Else
                P = Format(j * 20 + 13, "00   ---")
                PrintLine(pfile, P)
                P = Format(j * 20 + 14, "00  ---")
                PrintLine(pfile, P)
            End If
            ' tx and ty are computed once before the loop, so every buttress block shows the same
            ' two values at keys 03 and 04.
            P = Format(j * 20 + 2, "00  ") & MdlString01.Format2(Kjd.Tas1(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 20 + 3, "00  ") & MdlString01.Format2(tx, "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 20 + 4, "00  ") & MdlString01.Format2(ty, "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 20 + 5, "00  ") & MdlString01.Format2(Kjd.Tas2(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
            ' fyd and fcd for both columns repeat in each buttress block, at keys 06, 15, 07 and
            ' 16.
            P = Format(j * 20 + 6, "00  ") & MdlString01.Format2(Zr.fyd(0), "   ##0.00  ")     '引張主鉄筋が降伏点
            PrintLine(pfile, P)
            P = Format(j * 20 + 15, "00  ") & MdlString01.Format2(Zr.fyd(1), "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 20 + 7, "00  ") & MdlString01.Format2(Zr.fcd(0), "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 20 + 16, "00  ") & MdlString01.Format2(Zr.fcd(1), "   ##0.00  ")
            PrintLine(pfile, P)
            ' B, sx and tt use index 0 of their second dimension, the same slot read for the other
            ' per-buttress values in this table.
            P = Format(j * 20 + 8, "00  ") & MdlString01.Format2(Kjd.B(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 20 + 9, "00  ") & MdlString01.Format2(Kjd.sx(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 20 + 10, "00  ") & MdlString01.Format2(Kjd.tt(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
        Next

        PrintLine(pfile, "$0  1行.pfm")


        ' The note is printed once, after all buttress blocks.
        PrintLine(pfile, "00    ※ x<=t:矩形断面、x>t:Ｔ型断面として検討する。")
        'ここまでコンクリート

        If LB.検討扶壁数 = 1 Then
            ' LG_533 follows the same count rule as the other per-buttress layouts: its own layout
            ' for 1 and 2, and the C layout for any other count.
            PrintLine(pfile, "$0  LG_533A.PFM")
        ElseIf LB.検討扶壁数 = 2 Then
            PrintLine(pfile, "$0  LG_533B.PFM")
        Else
            PrintLine(pfile, "$0  LG_533C.PFM")
        End If
        ' This table uses a stride of 10 with offsets 0 to 6, so buttress 2 starts at key 10.
        For j = 0 To LB.検討扶壁数 - 1
            P = Format(j * 10 + 0, "00  ") & MdlString01.Format2(Kjd.Tas2(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 10 + 1, "00  ") & MdlString01.Format2(Kjd.B(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
            P = Format(j * 10 + 2, "00  ") & MdlString01.Format2(Kjd.dB(j, 0), "   ###.00  ")
            PrintLine(pfile, P)
            P = Format(j * 10 + 3, "00  ") & MdlString01.Format2(Kjd.pw(j, 0), " 0.000000  ")
            PrintLine(pfile, P)
            P = Format(j * 10 + 4, "00  ") & MdlString01.Format2(Kjd.Kb(j, 0), " 0.000000  ")
            PrintLine(pfile, P)
            P = Format(j * 10 + 5, "00  ") & MdlString01.Format2(Kjd.xb(j, 0), "   ###.00  ")
            PrintLine(pfile, P)
            P = Format(j * 10 + 6, "00  ") & MdlString01.Format2(Kjd.tt(j, 0), "   ##0.00  ")
            PrintLine(pfile, P)
        Next


        PrintLine(pfile, "$0  1行.pfm")
        PrintLine(pfile, "00    ※ x<=t:矩形断面、x>t:Ｔ型断面として検討する。")

        ' With SwGb = 0 the 常時 factor is used for both cases; otherwise each case reads its own
        ' column of GbA. Cs below follows the same rule with GbC.
        ReDim C(2)
        If LB.SwGb = 0 Then
            C(0) = LB.GbA(0, 0)
            C(1) = LB.GbA(0, 0)
        Else
            C(0) = LB.GbA(0, 0)
            C(1) = LB.GbA(0, 1)
        End If
        ' LG_240 starts a new page for the bending check, followed by one LG_541 block per load
        ' case.
        PrintLine(pfile, "$1  LG_240.PFM")
        ' In this loop j is the load case (0 常時, 1 地震時) and i the buttress. MA(0, j, i) reads the
        ' ultimate moment of case j at section i, following the (limit state, case, section) order
        ' of the arrays printed above.
        For j = 0 To 1

            If LB.検討扶壁数 = 1 Then
                PrintLine(pfile, "$0  LG_541A.PFM")
            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(pfile, "$0  LG_541B.PFM")
            Else
                PrintLine(pfile, "$0  LG_541C.PFM")
            End If

            ' Key 99 labels the block with its case name.
            If j = 0 Then
                PrintLine(pfile, "99  常  時")
            Else
                PrintLine(pfile, "99  地震時")
            End If

            For i = 0 To LB.検討扶壁数 - 1


                P = Format(i * 20 + 0, "00  ") & MdlString01.Format2(Kjd.MA(0, j, i), "####0.000  ")
                PrintLine(pfile, P)
                ' Unlike MA, these per-buttress arrays take (buttress, case), so B(i, j) is
                ' buttress i under case j. The earlier tables fixed the case index at 0.
                P = Format(i * 20 + 1, "00  ") & MdlString01.Format2(Kjd.B(i, j), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 2, "00  ") & MdlString01.Format2(Kjd.h(i, j), "   ###0.0  ")
                PrintLine(pfile, P)

                P = Format(i * 20 + 3, "00  ") & MdlString01.Format2(Kjd.dA(i, j), "   ###0.0  ")
                PrintLine(pfile, P)

                P = Format(i * 20 + 4, "00  ") & MdlString01.Format2(Kjd.dB(i, j), "   ###0.0  ")
                PrintLine(pfile, P)

                ' The bar rows mirror the reinforcement table, but at different keys: name and
                ' count at 05 and 06, the second layer at 14 and 15, and the third at 16 and 17.
                P = Format(i * 20 + 5, "00  ") & (鉄筋径(Kjd.Tk1(i), LEnum.eti鉄筋Info.呼称))
                PrintLine(pfile, P)

                P = Format(i * 20 + 6, "00  ") & MdlString01.Format2(Kjd.Tpt1(i), "##0  ")
                PrintLine(pfile, P)

                If Kjd.Tpt2(i) > 0 Then
                    P = Format(i * 20 + 14, "00  ") & (鉄筋径(Kjd.Tk2(i), LEnum.eti鉄筋Info.呼称))
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 15, "00  ") & MdlString01.Format2(Kjd.Tpt2(i), "##0  ")
                    PrintLine(pfile, P)
                Else
                    P = Format(i * 20 + 14, "00  ---")
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 15, "00  ---  ")
                    PrintLine(pfile, P)
                End If
                If Kjd.Tpt3(i) > 0 Then
                    P = Format(i * 20 + 16, "00  ") & (鉄筋径(Kjd.Tk3(i), LEnum.eti鉄筋Info.呼称))
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 17, "00  ") & MdlString01.Format2(Kjd.Tpt3(i), "##0  ")
                    PrintLine(pfile, P)
                Else
                    P = Format(i * 20 + 16, "00  ---")
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 17, "00  ---  ")
                    PrintLine(pfile, P)
                End If

                P = Format(i * 20 + 7, "00  ") & MdlString01.Format2(Kjd.Tas2(i, j), "   ###.00  ")
                PrintLine(pfile, P)

                P = Format(i * 20 + 8, "00  ") & MdlString01.Format2(Kjd.pw(i, j), "#0.000000  ")
                PrintLine(pfile, P)

                ' C(j) is the same for every buttress of a case, so it repeats in each block. With
                ' SwGb = 0 it is also the same for both cases.
                P = Format(i * 20 + 9, "00  ") & MdlString01.Format2(C(j), "    #0.00  ")
                PrintLine(pfile, P)

                P = Format(i * 20 + 10, "00  ") & MdlString01.Format2(Kjd.Mud(i, j), " ###0.000  ")
                PrintLine(pfile, P)

                ' GiA(0, j) is the factor printed at key 11 for case j. The bearing table and the
                ' LG_253 rows read GiA(1, 0) instead.
                P = Format(i * 20 + 11, "00  ") & MdlString01.Format2(LB.GiA(0, j), "    #0.00  ")
                PrintLine(pfile, P)


                ' Jd is printed as Kjd holds it, with no number formatting.
                P = Format(i * 20 + 12, "00  ") & Kjd.Jd(i, j)
                PrintLine(pfile, P)

                P = Format(i * 20 + 13, "00  ") & MdlString01.Format2(Kjd.MdMud(i, j), "   #0.000  ")
                PrintLine(pfile, P)
            Next
        Next

        ' The shear check is printed only when SdGsw = 1, the same switch that adds the LG_230B
        ' and LG_230D items.
        If LB.SdGsw = 1 Then

            If LB.SwGb = 0 Then
                Cs(0, 0) = LB.GbC(0, 0)
                Cs(0, 1) = LB.GbC(0, 0)
            Else
                Cs(0, 0) = LB.GbC(0, 0)
                Cs(0, 1) = LB.GbC(0, 1)
            End If

            ' Cs(1, 0) is set here as well, but within this block only Cs(0, j) is printed.
            Cs(1, 0) = LB.GbC(1, 0)

            PrintLine(pfile, "$0  LG_246.PFM")

            For j = 0 To 1


                If LB.検討扶壁数 = 1 Then
                    PrintLine(pfile, "$0  LG_245A.PFM")
                ElseIf LB.検討扶壁数 = 2 Then
                    PrintLine(pfile, "$0  LG_245B.PFM")
                Else
                    PrintLine(pfile, "$0  LG_245C.PFM")
                End If

                If j = 0 Then
                    PrintLine(pfile, "99  常  時")
                Else
                    PrintLine(pfile, "99  地震時")
                End If

                For i = 0 To LB.検討扶壁数 - 1

                    ' Key 95 + i carries the section letter. Mid is 1-based, hence i + 1.
                    PrintLine(pfile, Format(95 + i, "00  ") & Mid("ＡＢＣＤＥ", i + 1, 1))


                    ' SA(0, j, i) reads the ultimate shear of case j at section i. BTd, BTp, BTn,
                    ' Fvcd, Vcd and VdVcd take (buttress, case, 0), and the beam shear block below
                    ' reads them at third index 1.
                    P = Format(i * 20 + 0, "00  ") & MdlString01.Format2(Kjd.SA(0, j, i), "####0.000  ")
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 1, "00  ") & MdlString01.Format2(Kjd.BTd(i, j, 0), "####0.000  ")
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 2, "00  ") & MdlString01.Format2(Kjd.BTp(i, j, 0), "####0.000  ")
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 3, "00  ") & MdlString01.Format2(Kjd.BTn(i, j, 0), "####0.000  ")
                    PrintLine(pfile, P)

                    P = Format(i * 20 + 4, "00  ") & MdlString01.Format2(Kjd.Fvcd(i, j, 0), "####0.000  ")
                    PrintLine(pfile, P)

                    P = Format(i * 20 + 5, "00  ") & MdlString01.Format2(Cs(0, j), "    #0.00  ")
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 6, "00  ") & MdlString01.Format2(Kjd.Vcd(i, j, 0), "####0.000  ")
                    PrintLine(pfile, P)
                    P = Format(i * 20 + 7, "00  ") & MdlString01.Format2(LB.GiA(0, j), "    #0.00  ")
                    PrintLine(pfile, P)

                    ' Key 16 is written between keys 07 and 08, and keys 09 to 15 are not used in
                    ' this block.
                    P = Format(i * 20 + 16, "00  ") & MdlString01.Format2(Kjd.VdVcd(i, j, 0), "####0.000  ")
                    PrintLine(pfile, P)

                    P = Format(i * 20 + 8, "00  ") & Kjd.JAS(i, j, 0)
                    PrintLine(pfile, P)


                Next
            Next
        End If


        If LB.検討扶壁数 = 1 Then
            ' The same switch test as for LG_230C picks the plain 560 layout or its 2 variant.
            If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                PrintLine(pfile, "$0  LG_560A.PFM")
            Else
                PrintLine(pfile, "$0  LG_560A2.PFM")
            End If
        ElseIf LB.検討扶壁数 = 2 Then
            If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                PrintLine(pfile, "$0  LG_560B.PFM")
            Else
                PrintLine(pfile, "$0  LG_560B2.PFM")
            End If
        Else
            If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                PrintLine(pfile, "$0  LG_560C.PFM")
            Else
                PrintLine(pfile, "$0  LG_560C2.PFM")
            End If
        End If

        ' When both switches are 0, the 20-key rows are printed; when either is set, the 30-key
        ' rows are printed, matching the layout chosen above.
        For i = 0 To LB.検討扶壁数 - 1
            'H19
            If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                ' Zr.Nn and LB.Es are single values, so they repeat unchanged in every buttress
                ' block of this table.
                P = Format(i * 20 + 0, "00  ") & MdlString01.Format2(Kjd.MA(1, 0, i), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 1, "00  ") & MdlString01.Format2(Kjd.K1(i, 0), "    #0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 2, "00  ") & MdlString01.Format2(Kjd.cc(i, 0), "     #0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 3, "00  ") & MdlString01.Format2(Kjd.Cf(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 4, "00  ") & MdlString01.Format2(Kjd.Fi(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 5, "00  ") & MdlString01.Format2(Zr.Nn, "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 6, "00  ") & MdlString01.Format2(Kjd.Kk(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 7, "00  ") & MdlString01.Format2(Kjd.Jj(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 8, "00  ") & MdlString01.Format2(Kjd.xx(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 9, "00  ") & MdlString01.Format2(Kjd.Se(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 10, "00  ") & MdlString01.Format2(Kjd.Hd(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 11, "00  ") & MdlString01.Format2(Kjd.SeA(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 12, "00  ") & MdlString01.Format2(LB.Es, "  ###0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 13, "00  ") & MdlString01.Format2(Kjd.Ef(i, 0), "##0.00000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 14, "00  ") & MdlString01.Format2(Kjd.Ww(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 15, "00  ") & MdlString01.Format2(Kjd.Ks(i, 0), "  #0.0000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 16, "00  ") & MdlString01.Format2(Kjd.wm(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                ' Js is printed as Kjd holds it, at key 17.
                P = Format(i * 20 + 17, "00  ") & Kjd.Js(i, 0)
                PrintLine(pfile, P)
                P = Format(i * 20 + 18, "00  ") & MdlString01.Format2(Kjd.K2(i, 0), "   #0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 19, "00  ") & MdlString01.Format2(Kjd.K3(i, 0), "   #0.000  ")
                PrintLine(pfile, P)

            Else
                'H24
                P = Format(i * 30 + 0, "00  ") & MdlString01.Format2(Kjd.MA(1, 0, i), "####0.000  ")
                ' Keys 0 to 19 match the 20-key branch one for one; only the base changes, so
                ' buttress 2 starts at 30 here.
                PrintLine(pfile, P)
                P = Format(i * 30 + 1, "00  ") & MdlString01.Format2(Kjd.K1(i, 0), "    #0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 2, "00  ") & MdlString01.Format2(Kjd.cc(i, 0), "     #0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 3, "00  ") & MdlString01.Format2(Kjd.Cf(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 4, "00  ") & MdlString01.Format2(Kjd.Fi(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 5, "00  ") & MdlString01.Format2(Zr.Nn, "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 6, "00  ") & MdlString01.Format2(Kjd.Kk(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 7, "00  ") & MdlString01.Format2(Kjd.Jj(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 8, "00  ") & MdlString01.Format2(Kjd.xx(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 9, "00  ") & MdlString01.Format2(Kjd.Se(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 10, "00  ") & MdlString01.Format2(Kjd.Hd(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 11, "00  ") & MdlString01.Format2(Kjd.SeA(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 12, "00  ") & MdlString01.Format2(LB.Es, "  ###0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 13, "00  ") & MdlString01.Format2(Kjd.Ef(i, 0), "##0.00000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 14, "00  ") & MdlString01.Format2(Kjd.Ww(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 15, "00  ") & MdlString01.Format2(Kjd.Ks(i, 0), "  #0.0000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 16, "00  ") & MdlString01.Format2(Kjd.wm(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 17, "00  ") & Kjd.Js(i, 0)
                PrintLine(pfile, P)
                P = Format(i * 30 + 18, "00  ") & MdlString01.Format2(Kjd.K2(i, 0), "   #0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 30 + 19, "00  ") & MdlString01.Format2(Kjd.K3(i, 0), "   #0.000  ")
                PrintLine(pfile, P)
                ' This layout uses a 30-key stride so there is room for key 20. With the 20-key
                ' stride used elsewhere, this row would take the next buttress's key 0.
                P = Format(i * 30 + 20, "00  ") & MdlString01.Format2((Kjd.Ww(i, 0) / Kjd.wm(i, 0)), "   #0.00  ")
                ' For example, Ww 0.120000 and wm 0.200000 give 0.6, printed as 0.60.
                PrintLine(pfile, P)
            End If
        Next


        ' The beam shear check runs only with SdGsw = 1. It rebuilds Cs from GbC with the same
        ' rule used for the member shear check.
        If LB.SdGsw = 1 Then
            'せん断(はり)
            If LB.SwGb = 0 Then
                Cs(0, 0) = LB.GbC(0, 0)
                Cs(0, 1) = LB.GbC(0, 0)
            Else
                Cs(0, 0) = LB.GbC(0, 0)
                Cs(0, 1) = LB.GbC(0, 1)
            End If

            Cs(1, 0) = LB.GbC(1, 0)


            If LB.検討扶壁数 = 1 Then
                PrintLine(pfile, "$0  LG_247A.PFM")
            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(pfile, "$0  LG_247B.PFM")
            Else
                PrintLine(pfile, "$0  LG_247C.PFM")
            End If

            For i = 0 To LB.検討扶壁数 - 1

                PrintLine(pfile, Format(95 + i, "00  ") & Mid("ＡＢＣＤＥ", i + 1, 1))

                ' This block reads the serviceability shear SA(1, 0, i) under 常時 and index 1 of
                ' the BT, Fvcd and Vcd arrays, with the single factor Cs(1, 0) for every buttress.
                P = Format(i * 20 + 0, "00  ") & MdlString01.Format2(Kjd.SA(1, 0, i), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 1, "00  ") & MdlString01.Format2(Kjd.BTd(i, 0, 1), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 2, "00  ") & MdlString01.Format2(Kjd.BTp(i, 0, 1), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 3, "00  ") & MdlString01.Format2(Kjd.BTn(i, 0, 1), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 4, "00  ") & MdlString01.Format2(Kjd.Fvcd(i, 0, 1), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 5, "00  ") & MdlString01.Format2(Cs(1, 0), "    #0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 6, "00  ") & MdlString01.Format2(Kjd.Vcd(i, 0, 1), "####0.000  ")
                PrintLine(pfile, P)
                ' Key 07 is 0.7 times Vcd, so a Vcd of 100.000 prints as 70.000. Key 08 is not
                ' written in this block.
                P = Format(i * 20 + 7, "00  ") & MdlString01.Format2(Kjd.Vcd(i, 0, 1) * 0.7, "####0.000  ")
                PrintLine(pfile, P)

                P = Format(i * 20 + 9, "00  ") & Kjd.JAS(i, 0, 1)
                PrintLine(pfile, P)
            Next
        End If

        If LB.示方Sw = 1 And LB.C0(5) > 0.0001 Then
            'コンクリートめり込み(フーチング)
            If LB.検討扶壁数 = 1 Then
                PrintLine(pfile, "$0  LG_561A.PFM")
            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(pfile, "$0  LG_561B.PFM")
            Else
                PrintLine(pfile, "$0  LG_561C.PFM")
            End If

            For i = 0 To LB.検討扶壁数 - 1
                ' These rows print LB values shared by all buttresses, so they repeat in every
                ' buttress block.
                P = Format(i * 20 + 0, "00  ") & MdlString01.Format2(LB.T_, "      ###  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 1, "00  ") & MdlString01.Format2(LB.D0, "  ##0.000  ")
                PrintLine(pfile, P)
                ' C0(5) here is the same value whose size above 0.0001 enabled this block.
                P = Format(i * 20 + 15, "00  ") & MdlString01.Format2(LB.C0(5), "  ##0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 16, "00  ") & MdlString01.Format2(LB.Gcl, "    #0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 2, "00  ") & MdlString01.Format2(LB.Dk, "   #0.000  ")
                PrintLine(pfile, P)

                ' Se, Es, Ef, Ww, wm and cc repeat the crack-width values for the same buttress.
                ' cc prints with three decimals here and with one decimal in the H19 crack-width
                ' layout.
                P = Format(i * 20 + 3, "00  ") & MdlString01.Format2(Kjd.Se(i, 0), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 4, "00  ") & MdlString01.Format2(LB.Es, "  ###0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 5, "00  ") & MdlString01.Format2(Kjd.Ef(i, 0), "##0.00000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 6, "00  ") & MdlString01.Format2(Kjd.Ww(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 7, "00  ") & MdlString01.Format2(Kjd.wm(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 8, "00  ") & MdlString01.Format2(Kjd.WL(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 9, "00  ") & MdlString01.Format2(Kjd.cc(i, 0), "   #0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 10, "00  ") & MdlString01.Format2(Kjd.dd(i, 0), "   #0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 11, "00  ") & MdlString01.Format2(Kjd.CdI(i, 0), "   #0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 12, "00  ") & MdlString01.Format2(LB.Clim, "   #0.000  ")
                PrintLine(pfile, P)
                ' GiA(1, 0) is the factor for this check, unlike the GiA(0, j) used in the bending
                ' and shear tables.
                P = Format(i * 20 + 13, "00  ") & MdlString01.Format2(LB.GiA(1, 0), "    #0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 17, "00  ") & MdlString01.Format2(Kjd.HNT(i, 0), "#0.000000  ")
                PrintLine(pfile, P)
                ' JION is printed as Kjd holds it.
                P = Format(i * 20 + 18, "00  ") & Kjd.JION(i, 0)
                PrintLine(pfile, P)
            Next
        End If

        If LB.K2007Sw = 1 Then
            PrintLine(pfile, "$1  LG_253.PFM") '1ページ開始するために外部参照ではなくデータで改ページ
            ' The LG_253I layout follows the usual count rule, with layout 3 covering any count
            ' other than 1 and 2.
            If LB.検討扶壁数 = 1 Then
                PrintLine(pfile, "$0  LG_253I1.PFM")
            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(pfile, "$0  LG_253I2.PFM")
            Else
                PrintLine(pfile, "$0  LG_253I3.PFM")
            End If
            ' New String(3) allocates four elements, but only indices 0 to 2 are given names, so a
            ' fourth buttress would print an empty name.
            Dim sectionArg() As String = New String(3) {}
            sectionArg(0) = "断 面 Ａ"
            sectionArg(1) = "断 面 Ｂ"
            sectionArg(2) = "断 面 Ｃ"

            For i = 0 To LB.検討扶壁数 - 1
                ' Key 9 of each block carries the section name, so the block for buttress i fills
                ' keys i*20 to i*20+9.
                PrintLine(pfile, Format(i * 20 + 9, "00  ") & sectionArg(i))

                ' The values come from the serviceability moment under 常時 and from the
                ' per-buttress arrays at case index 0, as in the crack-width table.
                P = Format(i * 20 + 0, "00  ") & MdlString01.Format2(Kjd.MA(1, 0, i), "####0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 1, "00  ") & MdlString01.Format2(Kjd.Kk(i, 0), "  ##0.000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 2, "00  ") & MdlString01.Format2(Kjd.Jj(i, 0), " #0.00000  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 3, "00  ") & MdlString01.Format2(Kjd.B(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 4, "00  ") & MdlString01.Format2(Kjd.dB(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 5, "00  ") & MdlString01.Format2(LB.GiA(1, 0), "    #0.00  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 6, "00  ") & MdlString01.Format2(Kjd.SC_V(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                P = Format(i * 20 + 7, "00  ") & MdlString01.Format2(Kjd.SC_4Fck(i, 0), "   ###0.0  ")
                PrintLine(pfile, P)
                ' SC_HS is printed as stored text after four spaces, not through Format2.
                P = Format(i * 20 + 8, "00  ") & "    " & Kjd.SC_HS(i, 0)
                PrintLine(pfile, P)
            Next
        End If
        ' Closing flushes PRINT05G.PDT. Each figure file was already closed right after its
        ' drawing call.
        FileClose(pfile)
    End Sub
End Module
