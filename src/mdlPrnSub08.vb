Option Strict Off
Option Explicit On

Imports AECLicense2.clsLicense

Module mdlPrnSub08
    ''' <summary>
    ''' Print08 writes the quantity sheet PRINT08.PDT in two passes over the same dimensions. The
    ''' first pass builds a concrete volume table: rows are filled into parallel arrays and then
    ''' printed in one loop. The second pass works out the formwork faces one at a time and prints
    ''' each as it goes. Both passes read LB and the module-level switches HnL_Sw, HnL_X and
    ''' Marume_Sw. The second pass also writes small PZK symbol files for several entries whose
    ''' value uses a square root.
    ''' </summary>
    Public Sub Print08()
        Dim Ss2(25) As Double
        Dim Fn, Fn2, i As Integer
        Dim c, c2 As String
        Dim st(10) As CPoint
        Dim et As CPoint
        Dim H, B, T, L, F1, F1c, F1d, F1e, RK0_1, RK0_2, RK0_2a, W, K0_1 As Double
        ' sL, kr and hw hold the three dimensions of one volume row, kaz its divisor, K1D its
        ' count, tm1m its space-padded label and bunchFn its result. All seven share the same row
        ' index, so a new row must set every one of them at that index.
        Dim sL(), kr(), hw(), bunchFn() As Double
        Dim kaz(), K1D() As Integer
        Dim tm1m() As String
        ' wk holds one formwork term at a time and bunchF their running total, while wkN is the
        ' volume subtotal. w1 and btF are shared by volume row 6 and by the horizontal haunch
        ' formwork when HnL_Sw is not 0.
        Dim wk, wkN, bunchF, w1, btF As Double
        Dim ln As Integer         '扶壁枚数
        ' Kn is the width every formula text is padded to, PosX the x position given to each
        ' symbol file, and ItemN the number of volume rows printed.
        Dim ItemN, Kn, PosX As Integer
        '
        For i = 0 To st.Length - 1
            ' Each element is created before use because st(0) is given a position through xy and
            ' then passed to SymbolSqrt2 several times below. Of this array only st(0) is used
            ' after the loop.
            st(i) = New CPoint
        Next i
        et = New CPoint
        '** 数量計算 **
        If LB.形状種類 <> 2 Then
            ' With 形状種類 = 2 nothing in this method runs, so PRINT08.PDT is neither opened nor
            ' rewritten and keeps whatever an earlier run left in it. FreeFile returns a file
            ' number that is not in use at the moment.
            Fn = FreeFile()
            ' OpenMode.Output replaces any existing PRINT08.PDT from the start.
            FileOpen(Fn, APPPATH + "\Print\PRINT08.PDT", OpenMode.Output)
            ' Finally closes Fn whether the body finishes or throws, for example when Space gets a
            ' negative count. The exception still reaches the caller after the close.
            Try
            ' The title and the date line are written as plain text with no field prefix. Every
            ' later line starts with a $-directive naming a form file or with a two-digit field
            ' code followed by two spaces.
            PrintLine(Fn, "数量計算")
            ' GetFileNameWithoutExtension drops both the folder and the extension, so only the
            ' base name of the data file is passed to DateTimeforPrn2.
            PrintLine(Fn, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
            PrintLine(Fn, "$M0 数量計算")
            PrintLine(Fn, "$1  1行.pfm")

            ' Each array holds 21 entries, but only the first ItemN (11 or 9) are filled and
            ' printed.
            ReDim sL(20), kr(20), hw(20), kaz(20), K1D(20), tm1m(20), bunchFn(20)
            '----- データの取得 -----
            If LB.形状種類 <> 2 Then
                ' All twelve dimensions are copied into locals once. Every volume row, formwork
                ' formula and printed text below comes from these locals plus LB.NFhk, HnL_Sw and
                ' HnL_X, so later changes to LB during the call do not reach the sheet.
                H = LB(LEnum.enm寸法.esz全高さ)
                B = LB(LEnum.enm寸法.esz全巾)
                L = LB(LEnum.enm寸法.esz全奥行)
                F1 = LB(LEnum.enm寸法.eszハンチ厚)
                F1c = LB(LEnum.enm寸法.esz前壁厚)
                F1d = LB(LEnum.enm寸法.esz底版厚)
                F1e = LB(LEnum.enm寸法.esz扶壁厚)
                RK0_1 = LB(LEnum.enm寸法.esz扶壁頂長)
                RK0_2 = LB(LEnum.enm寸法.esz扶壁背高)
                T = LB(LEnum.enm寸法.eszフーチング厚)
                W = LB(LEnum.enm寸法.eszフーチングハンチ)
                K0_1 = LB(LEnum.enm寸法.eszフーチング長)
                ' Print09 prints NFhk = 0 as one counterfort and any other value as two. For those
                ' two stored values ln is 1 or 2, and ln multiplies every counterfort and haunch
                ' quantity below.
                ln = LB.NFhk + 1
                '
                sL(0) = L - K0_1
                ' Row 0, the base slab, is the depth behind the footing (L - K0_1) times the slab
                ' thickness F1d times the full width B.
                kr(0) = F1d
                hw(0) = B
                kaz(0) = 1
                K1D(0) = 1
                tm1m(0) = "底  版          "
                '
                sL(1) = F1c
                ' The front wall and the vertical counterfort part both take H - F1d as their
                ' height, so they stand on the base slab and its thickness is not counted twice.
                ' Row 2 uses the counterfort thickness F1e as its width and counts ln pieces.
                kr(1) = H - F1d
                hw(1) = B
                kaz(1) = 1
                K1D(1) = 1
                tm1m(1) = "前  壁          "
                '
                sL(2) = RK0_1
                kr(2) = H - F1d
                hw(2) = F1e
                kaz(2) = 1
                K1D(2) = ln
                tm1m(2) = "扶  壁    （縦）"
                '
                sL(3) = L - K0_1 - F1c - RK0_1
                kr(3) = H - F1d - RK0_2
                hw(3) = F1e
                kaz(3) = 2
                K1D(3) = ln
                tm1m(3) = "扶  壁  （三角）"
                '
                sL(4) = L - K0_1 - F1c - RK0_1
                ' The rectangle under the triangle has the counterfort back height RK0_2. With the
                ' example above it is 3.5 x 1.2 x 0.4 x 2 = 3.360.
                kr(4) = RK0_2
                hw(4) = F1e
                kaz(4) = 1
                K1D(4) = ln
                tm1m(4) = "扶  壁    （横）"
                '
                sL(5) = F1
                ' Row 5 is a triangular prism whose F1 by F1 section is halved by kaz = 2 and
                ' which runs the height H - F1d above the slab. Example: F1 = 0.3, H - F1d = 4.2
                ' and ln = 2 give 0.3 x 4.2 x 0.3 / 2 x 4 = 0.756.
                kr(5) = H - F1d
                hw(5) = F1
                kaz(5) = 2
                ' Two vertical haunches per counterfort. This matches the 2 x F1 taken off the
                ' wall width for each counterfort in hw(7).
                K1D(5) = 2 * ln
                tm1m(5) = "垂直ハンチ      "
                '
                If HnL_Sw = 0 Then
                    ' With HnL_Sw = 0 the horizontal haunch along each counterfort is a plain
                    ' triangular prism of length L - K0_1 - F1c - F1. Example: L = 6.0, K0_1 =
                    ' 1.0, F1c = 0.5 and F1 = 0.3 give a length of 4.2, and one piece is 4.2 x 0.3
                    ' x 0.3 / 2 = 0.189.
                    sL(6) = L - K0_1 - F1c - F1
                    kr(6) = F1
                    hw(6) = F1
                    kaz(6) = 2
                    K1D(6) = 2 * ln
                    tm1m(6) = "水平ハンチ横断側"
                Else
                    w1 = L - K0_1 - F1c - F1
                    ' btF is w1 shortened by HnL_X. With HnL_X = 0, sL(6) becomes 3 x w1, and
                    ' dividing by kaz = 6 gives the same w1 x F1 x F1 / 2 as the HnL_Sw = 0
                    ' branch.
                    btF = w1 - HnL_X
                    sL(6) = 2 * w1 + btF
                    kr(6) = F1
                    hw(6) = F1
                    ' With HnL_Sw not 0 the volume is the wedge formula (F1 x F1 / 2) x (w1 + w1 +
                    ' btF) / 3. Here w1, w1 and btF are the three parallel edges. sL holds the
                    ' edge sum, and kaz = 6 applies the halving and the third in one divisor.
                    ' Example: F1 = 0.3, w1 = 2.0 and HnL_X = 0.5 give btF = 1.5 and sL = 5.5, so
                    ' one piece is 5.5 x 0.09 / 6 = 0.0825 before the 2 x ln count.
                    kaz(6) = 6
                    K1D(6) = 2 * ln
                    tm1m(6) = "水平ハンチ横断側"
                End If
                '
                sL(7) = F1
                kr(7) = F1
                ' This is the width left between counterforts and their vertical haunches.
                ' Example: B = 5.0, F1e = 0.4, F1 = 0.3, ln = 2 give 5.0 - 1.0 x 2 = 3.0. A
                ' negative result would make this row and the front wall back face negative.
                hw(7) = B - (F1e + F1 * 2#) * ln
                ' Row 7 is the single haunch running across the width between counterforts, so its
                ' count stays 1 whatever ln is. ln already enters through the clear width hw(7).
                kaz(7) = 2
                K1D(7) = 1
                tm1m(7) = "水平ハンチ縦断側"
                '
                sL(8) = F1
                kr(8) = F1
                hw(8) = F1
                ' Row 8, the corner pieces, divides F1 x F1 x F1 by 3 and counts two per
                ' counterfort. Example: F1 = 0.3 gives 0.027 / 3 = 0.009 per piece, and 0.036 for
                ' ln = 2.
                kaz(8) = 3
                K1D(8) = 2 * ln
                tm1m(8) = "隅角部ハンチ    "
                '
                sL(9) = K0_1
                kr(9) = T
                ' Row 9, the footing, is its length K0_1 times its thickness T times the full
                ' width B.
                hw(9) = B
                kaz(9) = 1
                K1D(9) = 1
                tm1m(9) = "フーチング      "
                '
                If LB.形状種類 = 0 Then
                    ' Shape 0 runs the haunch over the whole footing length K0_1, and shape 1 over
                    ' W only, which makes it a W by W triangle. Example: K0_1 = 1.0, W = 0.5 and B
                    ' = 5.0 give 1.0 x 0.5 x 5.0 / 2 = 1.250 for shape 0 and 0.625 for shape 1.
                    sL(10) = K0_1
                Else
                    sL(10) = W
                End If
                kr(10) = W
                hw(10) = B
                kaz(10) = 2
                K1D(10) = 1
                tm1m(10) = "フーチングハンチ"
                '
                If LB.形状種類 < 2 Then
                    ' Shapes 0 and 1 print all 11 rows. Shape 3 stops at 9, so the footing rows 9
                    ' and 10 are filled but neither printed nor summed. Shape 2 never reaches this
                    ' point.
                    ItemN = 11
                Else
                    ItemN = 9
                End If
                ' LB_802A.PFM is written once before the rows. Each printed row then opens with
                ' LB_802B.PFM, and the subtotal opens with LB_802C.PFM.
                PrintLine(Fn, "$0  LB_802A.PFM")
                '----- データの印刷 -----
                wkN = 0
                For i = 0 To ItemN - 1
                    ' Each row's volume is sL x kr x hw, divided by kaz and multiplied by K1D.
                    ' Example for the base slab row: L = 6.0, K0_1 = 1.0, F1d = 0.8, B = 5.0 give
                    ' 5.0 x 0.8 x 5.0 / 1 x 1 = 20.000.
                    bunchFn(i) = sL(i) * kr(i) * hw(i) / kaz(i) * K1D(i)
                    ' With Marume_Sw = 1 each row is rounded to 0.001 before it is added, so the
                    ' subtotal is built from the rounded values. With any other switch value the
                    ' raw doubles are summed. The printed subtotal can then differ in the last
                    ' digit from the sum of the printed rows.
                    If Marume_Sw = 1 Then '---全体---
                        bunchFn(i) = Marume.funMarume(bunchFn(i), 0.001, 0)
                    End If
                    ' The value joins wkN before the 0.0001 test below. A row at or under that
                    ' threshold prints no line but still counts in the subtotal, so zero-size
                    ' parts never show and never change the total.
                    wkN = wkN + bunchFn(i)
                    If bunchFn(i) > 0.0001 Then
                        PrintLine(Fn, "$0  LB_802B.PFM")
                        PrintLine(Fn, "00  " + tm1m(i))
                        ' Fields 01 to 03 show the dimensions to three decimals, while field 06 is
                        ' computed from the unrounded dimensions. The printed product of the
                        ' fields can therefore differ slightly from field 06.
                        PrintLine(Fn, "01  " + Format2(sL(i), "#0.000"))
                        PrintLine(Fn, "02  " + Format2(kr(i), "#0.000"))
                        PrintLine(Fn, "03  " + Format2(hw(i), "#0.000"))
                        ' The divisor and the count fill fields 04 and 05 from the left. When only
                        ' the count applies it moves into 04 and 05 is left blank.
                        If kaz(i) > 1 And K1D(i) > 1 Then
                            ' Row 3 (kaz = 2, K1D = 2 for two counterforts) fills both fields. Row
                            ' 2 (kaz = 1, K1D = 2) takes the third branch, so its count appears in
                            ' 04. Row 0 (1 and 1) leaves both fields blank.
                            PrintLine(Fn, "04  x 1/" + Format2(kaz(i), "#"))
                            PrintLine(Fn, "05  x " + Format2(K1D(i), "#"))
                        ElseIf kaz(i) > 1 And K1D(i) <= 1 Then
                            PrintLine(Fn, "04  x 1/" + Format2(kaz(i), "#"))
                            PrintLine(Fn, "05     ")
                        ElseIf kaz(i) <= 1 And K1D(i) > 1 Then
                            PrintLine(Fn, "04  x " + Format2(K1D(i), "#") + "  ")
                            PrintLine(Fn, "05     ")
                        Else
                            PrintLine(Fn, "04       ")
                            PrintLine(Fn, "05     ")
                        End If
                        PrintLine(Fn, "06  " + Format2(bunchFn(i), "###0.000"))
                    End If
                Next i
                '----- 小計欄印刷 -----
                PrintLine(Fn, "$0  LB_802C.PFM")
                ' The subtotal is wkN, which also includes rows too small to print. It is written
                ' once after the loop, with no label field.
                PrintLine(Fn, "00  " + Format2(wkN, "###0.000"))

                '----- [１]底版  -----
                Kn = 46
                ' bunchF starts at zero here and collects each formwork face below. The volume
                ' subtotal wkN is not carried into it.
                bunchF = 0
                ' Every symbol file in this list is placed at this x position. Only the x offset
                ' and the file name differ between them.
                PosX = 1400
                '
                '---テキストに印刷する---
                '
                PrintLine(Fn, "$0  LB_803A.PFM")
                '
                c = CStr(Format(L - K0_1, "0.00")) + " x " + CStr(Format(F1d, "0.00")) + " x 2"
                ' Both side faces of the base slab are counted, hence the factor 2 in the value
                ' and in the printed text.
                wk = (L - K0_1) * F1d * 2.0#
                ' Every formwork entry repeats the pattern seen here. It builds the formula text c
                ' and computes wk from the same factors, rounds wk to 0.001 when Marume_Sw = 1 and
                ' adds it to bunchF. It then prints LB_803B.PFM with the label in 00, the padded
                ' formula in 01 and the value in 02. Nothing checks that the text matches the
                ' number, so c and wk must be kept in step by hand when an entry changes.
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk  ' 面積の総計
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  底版(側面)")
                ' Space(Kn - Len(c)) pads the formula text to Kn = 46 characters. Space throws
                ' ArgumentException on a negative count, so every formula string in this list must
                ' stay within 46 characters. That includes strings built from large dimensions.
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                '
                c = CStr(Format(B, "0.00")) + " x " + CStr(Format(F1d, "0.00"))
                ' The back face of the base slab is a single face of B by F1d, so no factor 2
                ' appears here.
                wk = B * F1d
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk  ' 面積の総計
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  底版(背面)")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                '
                If LB.形状種類 < 2 Then
                    ' Footing faces are listed only for shapes 0 and 1, the same shapes whose
                    ' volume table prints the footing rows. Both side faces count, as for the
                    ' slab.
                    c = CStr(Format(K0_1, "0.00")) + " x " + CStr(Format(T, "0.00")) + " x 2"
                    wk = K0_1 * T * 2.0#
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  ﾌｰﾁﾝｸﾞ(側面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                    '
                    c = CStr(Format(T, "0.00")) + " x " + CStr(Format(B, "0.00"))
                    ' The front face of the footing is a single face of T by B.
                    wk = T * B
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk   ' 面積の総計
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  ﾌｰﾁﾝｸﾞ(前面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                    '
                    If LB.形状種類 = 0 Then
                        ' The footing haunch side face is a triangle on each side: legs K0_1 and W
                        ' for shape 0, legs W and W for shape 1. Example: K0_1 = 1.0 and W = 0.5
                        ' give 0.5 x 1.0 x 0.5 x 2 = 0.500 for shape 0 and 0.250 for shape 1.
                        c = "1/2 x " + Format(K0_1, "0.00") + " x " + Format(W, "0.00") + " x 2"
                        wk = 0.5 * K0_1 * W * 2.0#
                    Else
                        c = "1/2 x " + Format(W, "0.00") + " x " + Format(W, "0.00") + " x 2"
                        wk = 0.5 * W * W * 2.0#
                    End If
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  ﾌｰﾁﾝｸﾞﾊﾝﾁ(側面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))

                    If LB.形状種類 = 1 Then
                        ' The text writes the factor as " 2" while wk uses Math.Sqrt(2), so the
                        ' root does not appear in c. The form line below names LB_803B5.PZK, the
                        ' symbol file written for this entry.
                        c = " 2 x " + Format(W, "0.00") + " x " + Format(B, "0.00")
                        ' The sloped front of a W by W haunch is sqrt(2) x W wide. Example: W =
                        ' 0.5 and B = 5.0 give 0.707 x 5.0 = 3.536.
                        wk = Math.Sqrt(2) * W * B
                        If Marume_Sw = 1 Then
                            wk = Marume.funMarume(wk, 0.001, 0)
                        End If
                        bunchF = bunchF + wk
                        ' Only this form line names its symbol file. LB_803B5.PZK is the file
                        ' created just below with CreatePzkFile.
                        PrintLine(Fn, "$0  LB_803B.PFM     LB_803B5.PZK")
                        PrintLine(Fn, "00  ﾌｰﾁﾝｸﾞﾊﾝﾁ(前面)")
                        PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                        PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                        ' Each symbol file follows the same steps. CreatePzkFile returns a new
                        ' file number in Fn2, and st(0) is set to PosX and 100 through xy.
                        ' SymbolSqrt2 then writes to Fn2, and FileClose releases it. Fn2 is
                        ' overwritten by the next CreatePzkFile, so each file is closed first.
                        Fn2 = CreatePzkFile("LB_803B5.PZK", "重心位置", 45, 1)
                        st(0).xy(PosX, 100#)
                        SymbolSqrt2(Fn2, st(0), 50#, 105#)
                        FileClose(Fn2)
                    End If
                End If

                ' 前壁の前面
                c = CStr(Format(H - T - W, "0.00")) + " x " + CStr(Format(B, "0.00"))
                ' The front face height is measured above the footing and its haunch, H - T - W.
                wk = (H - T - W) * B
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  前壁(前面)")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                '
                ' 前壁の背面
                c = CStr(Format(B - (F1e + F1 * 2#) * ln, "0.00")) + " x " + CStr(Format(H - F1d - F1, "0.00"))
                ' This is the same clear width as hw(7). Its height stops F1 below the top of the
                ' base slab haunch line.
                wk = (B - (F1e + F1 * 2#) * ln) * (H - F1d - F1)
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  前壁(背面)")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                '
                ' 前壁の側面
                c = CStr(Format(F1c, "0.00")) + " x " + CStr(Format(H - F1d, "0.00")) + " x 2"
                ' Both side faces of the front wall count, each F1c thick and H - F1d high.
                wk = F1c * (H - F1d) * 2.0#
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  前壁(側面)")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                '
                If RK0_1 > F1 Then '※扶壁が重複するのを避ける
                    ' The vertical strip is RK0_1 less the haunch F1 wide, and its height H - F1d
                    ' - F1 stops at the haunch. The factor 2 x ln counts both faces of every
                    ' counterfort. Example: RK0_1 = 1.0, F1 = 0.3, H = 5.0, F1d = 0.8 and ln = 2
                    ' give 0.7 x 3.9 x 4 = 10.920. When RK0_1 is at or below F1 the entry is left
                    ' out entirely.
                    c = CStr(Format(RK0_1 - F1, "0.00")) + " x " + CStr(Format(H - F1d - F1, "0.00")) + " x " + CStr(Format(2 * ln, "0"))
                    wk = (RK0_1 - F1) * (H - F1d - F1) * 2.0# * ln
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  扶壁(側面:縦)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                End If

                '
                '   扶壁（側面:三角）
                If RK0_2 - F1 < 0.0001 Then
                    ' When RK0_2 is at or below F1 (with a 0.0001 tolerance), the triangle starts
                    ' at the haunch height F1 instead. This pairs with the test on the horizontal
                    ' strip below, which adds that strip only when RK0_2 exceeds F1.
                    RK0_2a = F1
                Else
                    RK0_2a = RK0_2
                End If
                ' The triangle's run also subtracts HnL_X, whatever HnL_Sw is. The run prints with
                ' three decimals and the drop with two. Example: a run of 3.5 less HnL_X = 0.5
                ' gives 3.0. H = 5.0, F1d = 0.8 and RK0_2a = 1.2 give a drop of 3.0. With ln = 2
                ' the entry is 0.5 x 3.0 x 3.0 x 4 = 18.000.
                c = "1/2 x " + Format(L - K0_1 - F1c - RK0_1 - HnL_X, "0.000") + " x " + Format(H - F1d - RK0_2a, "0.00") + " x " _
                + Format(2 * ln, "0")
                wk = 0.5 * (L - K0_1 - F1c - RK0_1 - HnL_X) * _
                (H - F1d - RK0_2a) * 2.0 * ln
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  扶壁(側面:三角)")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                '
                ' 扶壁(側面:横)
                If RK0_2 > F1 Then
                    ' The horizontal strip uses the full run without HnL_X and the height RK0_2 -
                    ' F1 above the haunch. Example: a run of 3.5, RK0_2 = 1.2, F1 = 0.3 and ln = 2
                    ' give 3.5 x 0.9 x 4 = 12.600.
                    c = CStr(Format(L - K0_1 - F1c - RK0_1, "0.00")) + " x " + CStr(Format(RK0_2 - F1, "0.00")) + " x " + CStr(Format(2 * ln, "0"))
                    wk = (L - K0_1 - F1c - RK0_1) * (RK0_2 - F1) * 2.0# * ln
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  扶壁(側面:横)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                End If
                '
                c = CStr(Format(F1e, "0.00")) + " x " + CStr(Format(RK0_2, "0.00"))
                ' The multiplier is shown only for two counterforts. With ln = 1 the text has no
                ' factor, while wk still multiplies by ln.
                If ln = 2 Then
                    c = c + " x 2"
                End If
                ' Example: F1e = 0.4, RK0_2 = 1.2 and ln = 2 give 0.960, and the text then ends in
                ' " x 2".
                wk = F1e * RK0_2 * ln
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                ' Unlike the volume table, a back face at or under 0.0001 is neither printed nor
                ' added to bunchF. This happens for example when RK0_2 = 0.
                If wk > 0.0001 Then
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  扶壁(背面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                End If
                '
                c = " (" _
                + Format(L - K0_1 - F1c - RK0_1, " 0.00") + "$U2$Z" + " + " _
                + Format(H - F1d - RK0_2, "0.00") + "$U2$Z" + ")" + "$U0.5$Z"
                ' c holds the root expression built from the squared run and drop. c2 holds the
                ' thickness, with the factor 2 added only when ln = 2, the same rule as the back
                ' face above.
                c2 = " x " + Format(F1e, "0.00")
                If ln = 2 Then
                    c2 = c2 + " x 2"
                End If
                ' The sloped back length is the hypotenuse of the horizontal run and the vertical
                ' drop of the counterfort triangle. Example: a run of 3.0 and a drop of 4.0 give
                ' 5.0, multiplied by F1e and by ln.
                wk = Math.Sqrt((L - K0_1 - F1c - RK0_1) ^ 2 + (H - F1d - RK0_2) ^ 2) * F1e * ln
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803D.PFM")
                PrintLine(Fn, "00  扶壁(背面:傾斜)")
                ' Two text parts share the 46-character column here. Len(c) + Len(c2) must stay at
                ' or under Kn, or Space receives a negative count and throws.
                PrintLine(Fn, "01  " + c + c2 + Space(Kn - Len(c) - Len(c2)) + Space(8))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                ' LB_803D.PZK is the only symbol whose x offset depends on the text; the other
                ' symbols use 50. Example: Len(c) = 30 gives (30 - 8) x 50 - 50 = 1050.
                Fn2 = CreatePzkFile("LB_803D.PZK", "重心位置", 45, 1)
                st(0).xy(PosX, 100#)
                ' The symbol's x offset comes from Len(c), and the markup sequences count toward
                ' that length. Any change to the wording of c moves the symbol, and so does any
                ' change to the 8 subtracted here or the Space(8) above.
                SymbolSqrt2(Fn2, st(0), (Len(c) - 8) * 50 - 50, 105#)
                FileClose(Fn2)

                ' ここに水平ハンチ
                If HnL_Sw = 0 Then
                    ' With HnL_Sw = 0 the sloped face of each horizontal haunch is a rectangle
                    ' sqrt(2) x F1 wide and L - K0_1 - F1c - F1 long, counted 2 x ln times.
                    ' Example: F1 = 0.3, a length of 4.2 and ln = 2 give 0.424 x 4.2 x 4 = 7.128.
                    c = " 2$U0.5$Z" + " x " + _
                    Format(F1, "0.00") + " x " + Format(L - K0_1 - F1c - F1, "0.00") + " x " + _
                    CStr(Format(2 * ln, "0"))
                    ' sqrt(2) x F1 is the slanted width of a 45-degree haunch with leg F1.
                    ' Example: F1 = 0.3 gives 0.424.
                    wk = Math.Sqrt(2) * F1 * (L - K0_1 - F1c - F1) * 2.0# * ln
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  水平ﾊﾝﾁ:横断(側面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                    ' Both HnL_Sw branches write LB_803B1.PZK with the same placement. Only the
                    ' formula text and the value differ between them.
                    Fn2 = CreatePzkFile("LB_803B1.PZK", "重心位置", 45, 1)
                    st(0).xy(PosX, 100#)
                    SymbolSqrt2(Fn2, st(0), 50#, 105#)
                    FileClose(Fn2)
                Else
                    '横断面を引っ張る
                    w1 = L - K0_1 - F1c - F1
                    ' w1 and btF are recomputed from the same inputs as in volume row 6, so the
                    ' volume and the formwork use the same edge lengths.
                    btF = w1 - HnL_X
                    c = " 2$U0.5$Z" + " x " + Format(F1, "0.00") + " x (" + Format(w1, "0.00") + " + " _
                    + Format(btF, "0.000") + ")" + " x 1/2 x " + CStr(Format(2 * ln, "0"))
                    ' The haunch face is a trapezoid whose parallel sides are w1 and btF and whose
                    ' slanted width is sqrt(2) x F1. Example: F1 = 0.3, w1 = 2.0, btF = 1.5 give
                    ' 0.424 x 3.5 x 0.5 = 0.742 per face before the 2 x ln count.
                    wk = Math.Sqrt(2) * F1 * (w1 + btF) * 0.5# * 2.0# * ln
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  水平ﾊﾝﾁ:横断(側面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                    Fn2 = CreatePzkFile("LB_803B1.PZK", "重心位置", 45, 1)
                    st(0).xy(PosX, 100#)
                    SymbolSqrt2(Fn2, st(0), 50#, 105#)
                    FileClose(Fn2)
                End If

                ' 水平ハンチ
                If HnL_Sw = 0 Then
                    ' With HnL_Sw = 0 the back end of each horizontal haunch is an F1 by F1
                    ' triangle, counted 2 x ln times. Example: F1 = 0.3 and ln = 2 give 0.045 x 4
                    ' = 0.180.
                    c = "1/2 x " + Format(F1, "0.00") + " x " + Format(F1, "0.00") + " x " + CStr(Format(2 * ln, "0"))
                    wk = 0.5 * F1 * F1 * 2.0# * ln
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  水平ﾊﾝﾁ:横断(背面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                Else
                    ' With HnL_Sw not 0 the triangle uses F1 and the diagonal WK1 as its two
                    ' factors, in place of F1 and F1.
                    Dim WK1 As Double
                    ' WK1 is the diagonal of the F1 by HnL_X rectangle. Example: F1 = 0.3 and
                    ' HnL_X = 0.4 give WK1 = 0.500, so one triangle is 0.5 x 0.3 x 0.5 = 0.075.
                    WK1 = Math.Sqrt(F1 * F1 + HnL_X * HnL_X)
                    c = "1/2 x " + Format(F1, "0.00") + " x " + Format(WK1, "0.000") + " x " + CStr(Format(2 * ln, "0"))
                    wk = 0.5 * F1 * WK1 * 2.0# * ln
                    If Marume_Sw = 1 Then
                        wk = Marume.funMarume(wk, 0.001, 0)
                    End If
                    bunchF = bunchF + wk
                    PrintLine(Fn, "$0  LB_803B.PFM")
                    PrintLine(Fn, "00  水平ﾊﾝﾁ:横断(背面)")
                    PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                    PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                End If

                '　   ここに水平ハンチ
                c = "1/2 x " + Format(F1, "0.00") + " x " + Format(F1, "0.00") + " x 2"
                ' These are the two triangular end faces of the longitudinal haunch, one F1 by F1
                ' triangle at each end.
                wk = 0.5 * F1 * F1 * 2.0#
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  水平ﾊﾝﾁ:縦断(側面)")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                ' The back of the longitudinal haunch is sqrt(2) x F1 wide and as long as the
                ' clear width used in hw(7). Example: F1 = 0.3 and a clear width of 3.0 give 0.424
                ' x 3.0 = 1.273.
                c = " 2$U0.5$Z" + " x " + Format(F1, "0.00") + " x " + Format(B - (F1e + F1 * 2#) * ln, "0.00")
                wk = Math.Sqrt(2) * F1 * (B - (F1e + F1 * 2#) * ln)
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  水平ﾊﾝﾁ:縦断(背面)")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                ' LB_803B2.PZK and the LB_803B3 and LB_803B4 files below share the placement at
                ' PosX and 100 and the offset 50. Each is written right after its own entry.
                Fn2 = CreatePzkFile("LB_803B2.PZK", "重心位置", 45, 1)
                st(0).xy(PosX, 100#)
                SymbolSqrt2(Fn2, st(0), 50#, 105#)
                FileClose(Fn2)
                ' 垂直ハンチ
                c = " 2$U0.5$Z" + " x " + Format(F1, "0.00") + " x " + Format(H - F1d - F1, "0.00") + " x " + CStr(Format(2 * ln, "0"))
                ' The sloped face of each vertical haunch is sqrt(2) x F1 wide and H - F1d - F1
                ' high, counted 2 x ln times. Example: F1 = 0.3, a height of 3.9 and ln = 2 give
                ' 0.424 x 3.9 x 4 = 6.618.
                wk = Math.Sqrt(2) * F1 * (H - F1d - F1) * 2.0# * ln
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  垂直ﾊﾝﾁ")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                Fn2 = CreatePzkFile("LB_803B3.PZK", "重心位置", 45, 1)
                st(0).xy(PosX, 100#)
                SymbolSqrt2(Fn2, st(0), 50#, 105#)
                FileClose(Fn2)
                ' 　 ここに隅角部ハンチ
                c = " 3$U0.5$Z/2 x " + Format(F1, "0.00") + " x " + Format(F1, "0.00") + " x " + CStr(Format(2 * ln, "0"))
                ' The corner haunch face is an equilateral triangle whose sides are the 45-degree
                ' diagonals sqrt(2) x F1. Its area is sqrt(3)/4 x 2 x F1^2 = sqrt(3)/2 x F1^2.
                ' Example: F1 = 0.3 gives 0.0779 per face before the 2 x ln count.
                wk = Math.Sqrt(3) * 0.5 * F1 * F1 * 2.0# * ln
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                bunchF = bunchF + wk
                PrintLine(Fn, "$0  LB_803B.PFM")
                PrintLine(Fn, "00  隅角部ﾊﾝﾁ")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
                Fn2 = CreatePzkFile("LB_803B4.PZK", "重心位置", 45, 1)
                st(0).xy(PosX, 100#)
                SymbolSqrt2(Fn2, st(0), 50#, 105#)
                FileClose(Fn2)
                '----- 小計欄印刷 -----
                PrintLine(Fn, "$0  LB_803C.PFM")
                ' bunchF holds every formwork area added above. The plan area printed next is for
                ' reference only and is never added to it.
                PrintLine(Fn, "00  " + Format2(bunchF, "###0.000"))
                '----- 参考 -----
                c = CStr(Format(L, "0.00")) + " x " + CStr(Format(B, "0.00"))
                ' The plan area uses the full depth L, footing included, times B. It goes to
                ' LB_804.PFM with fields 01 and 02 only; no 00 field is written for it.
                wk = L * B
                If Marume_Sw = 1 Then
                    wk = Marume.funMarume(wk, 0.001, 0)
                End If
                PrintLine(Fn, "$0  LB_804.PFM")
                PrintLine(Fn, "01  " + c + Space(Kn - Len(c)))
                PrintLine(Fn, "02  " + Format2(wk, "###0.000"))
            End If
            Finally
            ' Only Fn is closed here. Each symbol file was already closed right after its own
            ' symbol was written.
            FileClose(Fn)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Print09 always writes PRINT09.PDT. Which sections appear depends on 設計手法 (0 prints
    ''' allowable-stress items, 1 prints limit-state items), 検討パターン, 形状種類 and a few switches.
    ''' </summary>
    Public Sub Print09()
        ' CA is reloaded as a label table for several lists. It holds 8 entries, so any index
        ' taken from LB outside 0..7, or beyond the entries loaded for that list, throws
        ' IndexOutOfRangeException.
        Dim CA(7) As String
        Dim i As Integer
        Dim chrBase As Integer

        ' PRINT09.PDT is replaced from the start on every call. fn stays open until the single
        ' FileClose at the end.
        Dim fn As Integer = FreeFile()
        FileOpen(fn, APPPATH + "\Print\PRINT09.PDT", OpenMode.Output)
        ' As in PRINT08.PDT, the title and the date line come first as plain text. The rest is a
        ' sequence of form directives and numbered fields.
        PrintLine(fn, "入力データチェックリスト")
        PrintLine(fn, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        PrintLine(fn, "$1  " + "L1.pfm")
        PrintLine(fn, "00  " + "【設計条件(1)】")
        ' Most section headings in 【】 follow a $1 L1.pfm line, and most items follow a $0 line.
        ' checkL1.pfm carries a label and one value, and checkAnL1.pfm carries rows of up to four
        ' value fields.
        PrintLine(fn, "$0  " + "L1.pfm")
        PrintLine(fn, "00   " + "◎業務名称  [" + LB.業務名称 + "]")
        PrintLine(fn, "$0  " + "L1.pfm")
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00  " + "◎設計法")
        ' Any value other than 0 prints the limit-state label, but the limit-state sections below
        ' test for exactly 1.
        PrintLine(fn, "01  " + IIf(LB.設計手法 = 0, "許容応力度法", "限界状態設計法"))
        ' K2007Sw, printed here, also decides further down whether the T1d yield-strength choice
        ' is listed. That later test is for exactly 1.
        If LB.設計手法 = 1 Then
            PrintLine(fn, "$0  " + "checkL1.pfm")
            PrintLine(fn, "00   " + "◇H30年基準を採用")
            PrintLine(fn, "01  " + IIf(LB.K2007Sw = 0, "しない", "する"))
        End If
        PrintLine(fn, "$0  " + "checkL1.pfm")
        CA(0) = "常時のみ"
        CA(1) = "常時+地震時"
        CA(2) = "常時+引き波時"
        PrintLine(fn, "00  " + "◎検討パターン")
        ' 検討パターン indexes the three labels just loaded, so only 0, 1 and 2 are valid here.
        PrintLine(fn, "01  " + CA(LB.検討パターン))
        ' The follow-up items depend on the pattern. Pattern 1 adds the dynamic water pressure
        ' switch, pattern 2 adds the residual water and negative uplift switches, and pattern 0
        ' adds nothing.
        If LB.検討パターン = 1 Then
            PrintLine(fn, "$0  " + "checkL1.pfm")
            PrintLine(fn, "00  " + "◎動水圧")
            PrintLine(fn, "01  " + IIf(LB.DsSw = 0, "考慮しない", "考慮する"))
        ElseIf LB.検討パターン = 2 Then
            PrintLine(fn, "$0  " + "checkL1.pfm")
            PrintLine(fn, "00  " + "◎残留水圧（引き波時）")
            PrintLine(fn, "01  " + IIf(LB.残留水圧考慮 = False, "考慮しない", "考慮する"))
            PrintLine(fn, "$0  " + "checkL1.pfm")
            PrintLine(fn, "00  " + "◎負の揚圧力（引き波時）")
            PrintLine(fn, "01  " + IIf(LB.揚圧力考慮 = False, "考慮しない", "考慮する"))
        End If

        PrintLine(fn, "$0  " + "L1.pfm")
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00  " + "◎形状寸法")
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇天端高")
        ' The format is left-aligned in 8 characters, with an explicit plus sign for positive
        ' values and no sign for zero. Example: 1.5 prints as "+1.500  " and -0.25 as "-0.250  ".
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk天端高)))
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇ブロック据付高")
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk据付高)))
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇盛土高")
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk盛土高)))
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇裏込土境界線１")
        ' The elevation is followed by the layer value in brackets, converted with CStr. The
        ' second boundary uses 土圧C層 in the same way.
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk裏込土境界線1)) + "[" + CStr(LB.土圧B層) + "]")
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇裏込土境界線２")
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.形状標高(LEnum.enm標高.ehk裏込土境界線2)) + "[" + CStr(LB.土圧C層) + "]")

        PrintLine(fn, "$0  " + "L1.pfm")
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00  " + "◎潮  位")
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇H.W.L")
        ' 潮位 is read at indexes 0, 1 and 2 in the order H.W.L, L.W.L, R.W.L, with the same signed
        ' format as the elevations.
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.潮位(0)))
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇L.W.L")
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.潮位(1)))
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00   ◇R.W.L")
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.潮位(2)))
        PrintLine(fn, "$0  " + "checkL1.pfm")
        PrintLine(fn, "00  ◎丸めの方法")
        ' This prints the stored rounding rule only. The Marume_Sw switch used in Print08 is a
        ' separate value.
        PrintLine(fn, "01  " + IIf(LB.丸めSw = 0, "四捨五入(JISの丸め規則B)", "五捨五入(JISの丸め規則A)"))
        PrintLine(fn, "$1  L1.pfm")
        PrintLine(fn, "00  " + "【設計条件(2)】")
        ' Section (2) splits on 設計手法. A value of 0 lists allowable stresses from 許容応力度 with bar
        ' names from 鉄筋Type. Any other value lists the characteristic values Fck, Ec, Fyk1, Es and
        ' Fyk2 with names from STnm.
        If LB.設計手法 = 0 Then
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  ◎許容応力度 (N/mm$U2$Z)")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇コンクリート")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     設計基準強度       σck")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.0}", LB.許容応力度(0)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     許容圧縮応力度     σca")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.0}", LB.許容応力度(1)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "01  扶壁    ,その他 ")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     許容せん断応力度   τa")
            ' Index 7 fills the counterfort column and index 2 the other members, matching the "扶壁
            ' ,その他" header printed just before. Through this branch the indexes are read in the
            ' order 0, 1, 7, 2, 3, 4, 5, 6 rather than in stored order.
            PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.許容応力度(7)) + ", " + String.Format("{0,-8:0.00}", LB.許容応力度(2)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     許容付着応力度     τoa")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.許容応力度(3)))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇主鉄筋")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     名  称")
            ' 鉄筋Type here, and STnm in the other branch, use index 0 for the main bars and 1 for
            ' the suspension bars.
            PrintLine(fn, "01  " + LB.鉄筋Type(0))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     許容引張応力度     σsa")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.0}", LB.許容応力度(4)))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇吊鉄筋")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     名  称")
            PrintLine(fn, "01  " + LB.鉄筋Type(1))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     許容引張応力度     σsa")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.0}", LB.許容応力度(5)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     許容せん断応力度   τa")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.0}", LB.許容応力度(6)))
        Else
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  " + "◎材料の特性値")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇コンクリート")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     設計基準強度    f'ck  (N/mm$U2$Z)")
            ' The limit-state values carry four more spaces after the field code than the
            ' allowable-stress values, so the two layouts place their values in different columns.
            PrintLine(fn, "01      " + String.Format("{0,-8:0.0}", LB.Fck))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     ヤング係数      Ec    (kN/mm$U2$Z)")
            PrintLine(fn, "01      " + String.Format("{0,-8:0.0}", LB.Ec))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇主鉄筋")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     名  称")
            PrintLine(fn, "01  " + LB.STnm(0))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     引張降伏強度    fyk   (N/mm$U2$Z)")
            PrintLine(fn, "01      " + String.Format("{0,-8:0.0}", LB.Fyk1))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     ヤング係数      Es    (kN/mm$U2$Z)")
            PrintLine(fn, "01      " + String.Format("{0,-8:0.0}", LB.Es))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇吊鉄筋")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     名  称")
            PrintLine(fn, "01  " + LB.STnm(1))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     引張降伏強度    fyk   (N/mm$U2$Z)")
            PrintLine(fn, "01      " + String.Format("{0,-8:0.00}", LB.Fyk2))
            ' The yield-strength choice is printed only under limit-state design with K2007Sw = 1.
            ' It indexes the two labels loaded just above.
            If LB.K2007Sw = 1 Then
                CA(0) = "fyvd:せん断降伏強度を使用(基準)"
                CA(1) = "fyd:引張降伏強度を使用(事例集)"
                PrintLine(fn, "$0  checkL1.pfm")
                PrintLine(fn, "00     T1dに使用する降伏強度")
                PrintLine(fn, "01  " + CA(LB.吊筋降伏強度Sw))
            End If
        End If

        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎単位体積重量 (kN/m$U3$Z)")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇鉄筋コンクリート")
        ' 単重 is not printed in index order. Index 1 is reinforced concrete, 0 plain concrete and 2
        ' seawater. Each backfill layer then takes three indexes in a row as wet, submerged and
        ' saturated, so layer A uses 3 to 5, B uses 6 to 8 and C uses 9 to 11.
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(1)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇無筋コンクリート")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(0)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇海  水")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(2)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   裏込土－Ａ層")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇湿潤")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(3)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇水中")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(4)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇飽和")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(5)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   裏込土－Ｂ層")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇湿潤")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(6)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇水中")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(7)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇飽和")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(8)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   裏込土－Ｃ層")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇湿潤")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(9)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇水中")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(10)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇飽和")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.単重(11)))
        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎上載荷重 (kN/m$U2$Z)")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇常  時")
        ' 上載荷重 is indexed by enm荷重, with the same three load cases that the ground reaction uses
        ' further down.
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj常時)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇地震時")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj地震時)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇引き波時")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.上載荷重(LEnum.enm荷重.ekj引波時)))
        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎けん引力")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇作用力  (kN/m)")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.けん引力))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇作用位置(標高)(m)")
        PrintLine(fn, "01  " + String.Format("{0,-8:+0.000;-0.000;0.000}", LB.けん引位置))
        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎扶壁")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇中心間隔 Cφ (cm)")
        ' The counterfort spacing and effective width are read from かぶり indexes 10 and 11. The
        ' same array holds the covers printed in section (3).
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.かぶり(10)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇有効幅       (cm)")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.0}", LB.かぶり(11)))
        If LB.設計手法 = 1 Then
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  " + "◎許容ひび割れ幅Wlimの係数")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     下(外)筋")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.0000}", LB.Wlim(0)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     下(内)筋")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.0000}", LB.Wlim(1)))
        End If

        PrintLine(fn, "$1  L1.pfm")
        PrintLine(fn, "00  " + "【設計条件(3)】")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎主鉄筋のかぶり (cm)")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇前  壁")
        ' The かぶり indexes pair up by member: 0 and 1 for the front wall outside and inside, 2 and
        ' 3 for the slab top and bottom, and 4 and 5 for the footing. The counterfort uses 8 for
        ' the net cover and 6, 7 and 9 for layers one to three.
        PrintLine(fn, "01  " + "外  " + String.Format("{0,-8:0.0}", LB.かぶり(0)) + "     " + "内  " + String.Format("{0,-8:0.0}", LB.かぶり(1)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇底  版")
        PrintLine(fn, "01  " + "上  " + String.Format("{0,-8:0.0}", LB.かぶり(2)) + "     " + "下  " + String.Format("{0,-8:0.0}", LB.かぶり(3)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇フーチング")
        PrintLine(fn, "01  " + "上  " + String.Format("{0,-8:0.0}", LB.かぶり(4)) + "     " + "下  " + String.Format("{0,-8:0.0}", LB.かぶり(5)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇扶  壁(純かぶり)")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.0}", LB.かぶり(8)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇扶  壁(有効かぶり)")
        PrintLine(fn, "01  " + "1段目" + String.Format("{0,-8:0.0}", LB.かぶり(6)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "01  " + "2段目" + String.Format("{0,-8:0.0}", LB.かぶり(7)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "01  " + "3段目" + String.Format("{0,-8:0.0}", LB.かぶり(9)))

        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎主鉄筋の有効かぶり(cm)")
        ' The effective covers use the same member pairs as かぶり, indexes 0 to 5, and are listed
        ' only when 有効かぶりSw = 1.
        PrintLine(fn, "01  " + IIf(LB.有効かぶりSw = 0, "自動計算", "入力値"))
        If LB.有効かぶりSw = 1 Then
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇前  壁")
            PrintLine(fn, "01  " + "外  " + String.Format("{0,-8:0.0}", LB.有効かぶり(0)) + "     " + "内  " + String.Format("{0,-8:0.0}", LB.有効かぶり(1)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇底  版")
            PrintLine(fn, "01  " + "上  " + String.Format("{0,-8:0.0}", LB.有効かぶり(2)) + "     " + "下  " + String.Format("{0,-8:0.0}", LB.有効かぶり(3)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇フーチング")
            PrintLine(fn, "01  " + "上  " + String.Format("{0,-8:0.0}", LB.有効かぶり(4)) + "     " + "下  " + String.Format("{0,-8:0.0}", LB.有効かぶり(5)))
        End If

        ' The 【限界】 section appears only when 設計手法 = 1. It holds the safety factors, εΦ and two
        ' method switches.
        If LB.設計手法 = 1 Then
            PrintLine(fn, "$1  L1.pfm")
            PrintLine(fn, "00  " + "【限  界】")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00  " + "◎安全係数")
            PrintLine(fn, "$0  checkAnL1.pfm")
            ' For material factors (0, 0) is the section check under normal conditions, (0, 1) the
            ' seismic section check and (1, 0) serviceability. γi and γb below use the same
            ' layout.
            PrintLine(fn, "00   ◇材料係数 γm")
            PrintLine(fn, "01  断面(常時)")
            PrintLine(fn, "02  断面(地震時)")
            PrintLine(fn, "03  使用性")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    コンクリート")
            ' {0,-4:0.00} left-aligns in at least four characters with two decimals. A value such
            ' as 1.3 prints as 1.30, which already fills the width.
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GmC(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GmC(0, 1)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GmC(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    鉄  筋")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GmS(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GmS(0, 1)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GmS(1, 0)))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00   ◇荷重係数 γf")
            PrintLine(fn, "01  断面(常時)")
            PrintLine(fn, "02  断面(常時)")
            PrintLine(fn, "03  断面(地震時)")
            PrintLine(fn, "04  使用性")
            PrintLine(fn, "$0  checkAnL1.pfm")
            ' Fields 01 and 02 are both the normal-case section check, split into W up and W down.
            ' Below, the first index 0 fills W up, 3 fills W down, (0, 1) fills the seismic column
            ' and (1, 0) fills serviceability.
            PrintLine(fn, "01  W↑")
            PrintLine(fn, "02  W↓")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    土  圧")
            ' Rows with "----" in field 02 have no separate W down factor.
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfD(0, 0)))
            PrintLine(fn, "02  ----")
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfD(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfD(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    残留水圧")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfS(0, 0)))
            PrintLine(fn, "02  ----")
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfS(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfS(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    自  重")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfJ(0, 0)))
            ' Self weight, reaction, surcharge, static water, back earth pressure and front
            ' friction each have their own W down factor at first index 3. Earth pressure,
            ' residual water, traction and dynamic water print dashes in that field.
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GfJ(3, 0)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfJ(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfJ(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    底版反力")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfH(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GfH(3, 0)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfH(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfH(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    上載荷重")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfW(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GfW(3, 0)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfW(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfW(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    けん引力")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfK(0, 0)))
            PrintLine(fn, "02  ----")
            PrintLine(fn, "03  ----")
            ' The traction factor has no W down and no seismic value, only normal and
            ' serviceability.
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfK(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    動水圧")
            PrintLine(fn, "01  ----")
            PrintLine(fn, "02  ----")
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfDs(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfDs(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    静水圧")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfF(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GfF(3, 0)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfF(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfF(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    背面土圧")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfDv(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GfDv(3, 0)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfDv(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfDv(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    前壁摩擦力")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GfDf(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GfDf(3, 0)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GfDf(0, 1)))
            PrintLine(fn, "04  " + String.Format("{0,-4:0.00}", LB.GfDf(1, 0)))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00   ◇構造物係数 γi")
            PrintLine(fn, "01  断面(常時)")
            PrintLine(fn, "02  断面(地震時)")
            PrintLine(fn, "03  使用性")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GiA(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GiA(0, 1)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GiA(1, 0)))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00   ◇部材係数 γb")
            PrintLine(fn, "01  断面(常時)")
            PrintLine(fn, "02  断面(地震時)")
            PrintLine(fn, "03  使用性")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    曲げ･軸方向耐力")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GbA(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GbA(0, 1)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GbA(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    軸方向圧縮力")
            ' GbB is one-dimensional. Index 0 fills the normal column and index 1 fills
            ' serviceability, with no seismic value.
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GbB(0)))
            PrintLine(fn, "02  ----")
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GbB(1)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    せん断補強筋無")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GbC(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GbC(0, 1)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GbC(1, 0)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00    せん断補強筋有")
            PrintLine(fn, "01  " + String.Format("{0,-4:0.00}", LB.GbD(0, 0)))
            PrintLine(fn, "02  " + String.Format("{0,-4:0.00}", LB.GbD(0, 1)))
            PrintLine(fn, "03  " + String.Format("{0,-4:0.00}", LB.GbD(1, 0)))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "00      断面破壊-地震時のγb    " + IIf(LB.SwGb = 0, "底版/フーチングで有効", "全部材で有効"))
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00  " + "◎εΦ")
            PrintLine(fn, "01  " + "前壁")
            PrintLine(fn, "02  " + "底版･ﾌｰﾁﾝｸﾞ")
            PrintLine(fn, "03  " + "扶壁")
            PrintLine(fn, "$0  checkAnL1.pfm")
            ' {0,-7:0.00000} prints five decimals left-aligned in seven characters. Example:
            ' 0.0035 prints as 0.00350.
            PrintLine(fn, "01  " + String.Format("{0,-7:0.00000}", LB.EFai(0)))
            PrintLine(fn, "02  " + String.Format("{0,-7:0.00000}", LB.EFai(1)))
            PrintLine(fn, "03  " + String.Format("{0,-7:0.00000}", LB.EFai(2)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  " + "◎底版設計荷重")
            PrintLine(fn, "01  " + IIf(LB.GnTei = 0, "浮力を考慮した自重を用いて計算", "自重、静水圧に分けて計算"))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  " + "◎フーチングのせん断力の検討")
            PrintLine(fn, "01  " + IIf(LB.DeepBeamSw = 0, "棒部材として検討", "ディープビームとして検討"))
        End If

        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "00  " + "【形状寸法】")
        PrintLine(fn, "$0  checkL1.pfm")
        ' 形状種類 indexes these four labels, so valid values are 0 to 3.
        CA(0) = "前壁垂直/ﾌｰﾁﾝｸﾞ台形"
        CA(1) = "前壁垂直/ﾌｰﾁﾝｸﾞ水平"
        CA(2) = "前壁傾斜"
        CA(3) = "前壁垂直/ﾌｰﾁﾝｸﾞなし"
        PrintLine(fn, "00  " + "◎形状の種類")
        PrintLine(fn, "01  " + CA(LB.形状種類))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎扶壁数")
        ' This is the same NFhk value that Print08 turns into the counterfort count ln.
        PrintLine(fn, "01  " + IIf(LB.NFhk = 0, "1枚", "2枚"))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎寸法 (m)")
        ' Shape 2 gets its own dimension list. It leaves out the counterfort top and back, footing
        ' and spacing items and prints the front wall horizontal distance and vertical height
        ' instead. Print08 writes no quantities for this shape.
        If LB.形状種類 <> 2 Then
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇全 高 さ")
            ' LB(...) reads a dimension through LB's indexer with an enm寸法 member, the same access
            ' Print08 uses.
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz全高さ)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇全    幅")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz全巾)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇底 版 厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz底版厚)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇扶 壁 厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz扶壁厚)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇奥 行 長")
            ' This branch prints esz底版奥行. The shape-2 branch below and Print08 use esz全奥行 for the
            ' depth.
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz底版奥行)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇前 壁 厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz前壁厚)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇ハンチ厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.eszハンチ厚)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇扶壁頂長さ")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz扶壁頂長)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇扶壁背面高さ")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz扶壁背高)))
            ' Type 3 has no footing dimensions to list.
            If LB.形状種類 <> 3 Then
                PrintLine(fn, "$0  checkL1.pfm")
                PrintLine(fn, "00   ◇ﾌｰﾁﾝｸﾞ長")
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.eszフーチング長)))
                PrintLine(fn, "$0  checkL1.pfm")
                PrintLine(fn, "00   ◇ﾌｰﾁﾝｸﾞ厚")
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.eszフーチング厚)))
                PrintLine(fn, "$0  checkL1.pfm")
                PrintLine(fn, "00   ◇ﾌｰﾁﾝｸﾞﾊﾝﾁ")
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.eszフーチングハンチ)))
            End If

            ' Spacing and overhang are listed only when NFhk = 1.
            If LB.NFhk = 1 Then
                PrintLine(fn, "$0  checkL1.pfm")
                PrintLine(fn, "00   ◇扶壁間隔")
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz扶壁間長)))
                PrintLine(fn, "$0  checkL1.pfm")
                PrintLine(fn, "00   ◇張出長")
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz張出長)))
            End If
        Else
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇全 高 さ")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz全高さ)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇全    幅")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz全巾)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇底 版 厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz底版厚)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇扶 壁 厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz扶壁厚)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇奥 行 長")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz全奥行)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇前 壁 厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz前壁厚)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇ハンチ厚")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.eszハンチ厚)))

            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇前壁水平距離")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz前壁水平距離)))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇前壁鉛直部高")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB(LEnum.enm寸法.esz前壁鉛直部高)))

        End If

        PrintLine(fn, "$1  L1.pfm")
        PrintLine(fn, "00  " + "【荷  重】")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎土  圧")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇常  時")
        PrintLine(fn, "$0  checkAnL1.pfm")
        PrintLine(fn, "00       荷重数")
        ' CStr prints the number of change points as stored. The row loop below derives its count
        ' from the same value.
        PrintLine(fn, "01  " + CStr(LB.土圧荷重変化点数(0)))
        PrintLine(fn, "$0  checkAnL1.pfm")
        PrintLine(fn, "00          No")
        PrintLine(fn, "01  " + "標  高")
        PrintLine(fn, "02  " + "強  度")
        CA(0) = "1"
        CA(1) = "2"
        CA(2) = "2'"
        CA(3) = "3"
        CA(4) = "3'"
        CA(5) = "4"
        CA(6) = "4'"
        CA(7) = "5"
        ' n change points print 2 x (n - 1) rows. Example: n = 3 gives rows labelled 1, 2, 2', 3.
        ' With n = 0 or 1 no rows are printed, and with n above 5 the label table runs past its 8
        ' entries.
        For i = 0 To (LB.土圧荷重変化点数(0) - 1) * 2 - 1
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00          " + CA(i))
            ' Primed rows (i = 2, 4, 6) print only an intensity and no elevation.
            If Not (i = 2 Or i = 4 Or i = 6) Then
                ' DL is the elevation and P the intensity of point i, and the second index 0
                ' selects the normal case.
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar荷重土圧(i, 0).DL))
            End If
            PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重土圧(i, 0).P))
        Next

        If LB.検討パターン > 0 Then
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            If LB.検討パターン = 1 Then
                PrintLine(fn, "00   ◇地震時")
            Else
                PrintLine(fn, "00   ◇引き波時")
            End If
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00       荷重数")
            ' The pattern number itself indexes 土圧荷重変化点数, so index 1 holds the seismic count and
            ' index 2 the receding-wave count.
            PrintLine(fn, "01  " + CStr(LB.土圧荷重変化点数(LB.検討パターン)))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00          No")
            PrintLine(fn, "01  " + "標  高")
            PrintLine(fn, "02  " + "強  度")
            CA(0) = "1"
            CA(1) = "2"
            CA(2) = "2'"
            CA(3) = "3"
            CA(4) = "3'"
            CA(5) = "4"
            CA(6) = "4'"
            CA(7) = "5"
            ' The same row rule as for the normal case applies, using column 1 of the load arrays
            ' for the seismic case and column 2 for the receding-wave case.
            For i = 0 To (LB.土圧荷重変化点数(LB.検討パターン) - 1) * 2 - 1
                PrintLine(fn, "$0  checkAnL1.pfm")
                PrintLine(fn, "00          " + CA(i))
                If Not (i = 2 Or i = 4 Or i = 6) Then
                    If LB.検討パターン = 1 Then
                        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar荷重土圧(i, 1).DL))
                    Else
                        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar荷重土圧(i, 2).DL))
                    End If
                End If
                If LB.検討パターン = 1 Then
                    PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重土圧(i, 1).P))
                Else
                    PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重土圧(i, 2).P))
                End If
            Next
        End If

        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  ◎残留水圧")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇常  時")
        PrintLine(fn, "$0  checkAnL1.pfm")
        PrintLine(fn, "00          No")
        PrintLine(fn, "01  " + "標  高")
        PrintLine(fn, "02  " + "強  度")
        ' Residual water pressure always has exactly two points, whatever the pattern.
        For i = 0 To 1
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00          " + CStr(i + 1))
            ' mvar荷重残留水圧 uses the same column rule as the earth pressure: 0 for normal, 1 for
            ' seismic and 2 for the receding wave.
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar荷重残留水圧(i, 0).DL))
            PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重残留水圧(i, 0).P))
        Next

        If LB.検討パターン > 0 Then
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            If LB.検討パターン = 1 Then
                PrintLine(fn, "00   ◇地震時")
            Else
                PrintLine(fn, "00   ◇引き波時")
            End If
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00          No")
            PrintLine(fn, "01  " + "標  高")
            PrintLine(fn, "02  " + "強  度")
            For i = 0 To 1
                PrintLine(fn, "$0  checkAnL1.pfm")
                PrintLine(fn, "00          " + CStr(i + 1))
                If LB.検討パターン = 1 Then
                    PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar荷重残留水圧(i, 1).DL))
                    PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重残留水圧(i, 1).P))
                Else
                    PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar荷重残留水圧(i, 2).DL))
                    PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重残留水圧(i, 2).P))
                End If
            Next
        End If

        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  ◎地盤反力")
        PrintLine(fn, "$0  checkAnL1.pfm")
        ' Pattern 1 puts normal and seismic values side by side in fields 01 and 02. Pattern 2
        ' prints its receding-wave values in a separate block further down.
        If LB.検討パターン <> 1 Then
            PrintLine(fn, "00   ◇常  時")
        Else
            PrintLine(fn, "00   ◇常時/地震時")
        End If

        PrintLine(fn, "$0  checkAnL1.pfm")
        PrintLine(fn, "01  " + "常  時")
        If LB.検討パターン = 1 Then
            PrintLine(fn, "02  " + "地震時")
        End If

        PrintLine(fn, "$0  checkAnL1.pfm")
        PrintLine(fn, "00           p1")
        ' 荷重地盤反力 takes the quantity first (0 for p1, 1 for p2, 2 for b) and the load case second.
        ' Field 02 appears only for pattern 1, so the other patterns print single-value rows.
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(0, LEnum.enm荷重.ekj常時))) '荷重反力p1 (KN/m2) 常時
        If LB.検討パターン = 1 Then
            PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(0, LEnum.enm荷重.ekj地震時))) '荷重反力p1 (KN/m2) 地震時
        End If

        PrintLine(fn, "$0  checkAnL1.pfm")
        PrintLine(fn, "00           p2")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(1, LEnum.enm荷重.ekj常時))) '荷重反力p2 (KN/m2) 常時
        If LB.検討パターン = 1 Then
            PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(1, LEnum.enm荷重.ekj地震時))) '荷重反力p2 (KN/m2) 地震時
        End If

        PrintLine(fn, "$0  checkAnL1.pfm")
        PrintLine(fn, "00           b")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(2, LEnum.enm荷重.ekj常時))) '荷重作用幅 b (m) 常時
        If LB.検討パターン = 1 Then
            PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(2, LEnum.enm荷重.ekj地震時))) '荷重作用幅 b (m) 地震時
        End If

        ' Pattern 2 adds three blocks in order. First comes the receding-wave reaction with the
        ' same p1, p2 and b layout, then the three wave pressure points. Last come the negative
        ' uplift intensity and distance, each value in field 02 after its unit in field 01.
        If LB.検討パターン = 2 Then
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     ◇引波時")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "01  " + "引波時")

            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00           p1")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(0, LEnum.enm荷重.ekj引波時))) '荷重反力p1 (KN/m2)
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00           p2")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(1, LEnum.enm荷重.ekj引波時))) '荷重反力p2 (KN/m2)
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00           b")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.荷重地盤反力(2, LEnum.enm荷重.ekj引波時))) '荷重作用幅 b (m)

            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  ◎引き波波圧")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00           No")
            PrintLine(fn, "01  " + "標  高")
            PrintLine(fn, "02  " + "波圧強度")
            ' Always three receding-wave pressure points, labelled from 0 rather than 1.
            For i = 0 To 2
                PrintLine(fn, "$0  checkAnL1.pfm")
                PrintLine(fn, "00           " + CStr(i))
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar荷重引波圧(i).DL))
                PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重引波圧(i).P))
            Next
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  " + "◎負の揚圧力")
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00   ◇揚圧力強度")
            PrintLine(fn, "01  " + "(kN/m$U2$Z)")
            PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重揚圧力強度))
            PrintLine(fn, "$0  checkAnL1.pfm")
            PrintLine(fn, "00   ◇ﾌｰﾁﾝｸﾞからの距離")
            PrintLine(fn, "01  " + "(m)")
            PrintLine(fn, "02  " + String.Format("{0,-8:0.000}", LB.mvar荷重揚圧力距離))
        End If

        ' The dynamic water block needs both the seismic pattern and DsSw = 1. And evaluates both
        ' sides before combining them.
        If LB.検討パターン = 1 And LB.DsSw = 1 Then
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00    " + "◎動水圧")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇動水圧検討潮位")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.DsLv))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇動水圧検討潮位")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.DsLv))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇水深Ｈ")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.DsHH))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇設計震度")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.DsKh))
        End If
        ' Slab friction and back earth pressure are listed only under limit-state design, with
        ' normal and seismic values in separate rows.
        If LB.設計手法 = 1 Then
            PrintLine(fn, "$0  L1.pfm")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00  " + "◎前壁摩擦力他")
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇底版前壁摩擦力  (常時)(kN/m$U2$Z)")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.底版前壁摩擦力常時))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇底版前壁摩擦力(地震時)(kN/m$U2$Z)")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.底版前壁摩擦力地震))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇底版背面土圧    (常時)(kN/m$U2$Z)")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.底版背面土圧常時))
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00   ◇底版背面土圧  (地震時)(kN/m$U2$Z)")
            PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.底版背面土圧地震))
        End If

        PrintLine(fn, "$1  L1.pfm")
        PrintLine(fn, "00  " + "【検討位置】")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎扶壁の断面と有効厚")
        ' 設計基準仕様 chooses the label here. Further down it also decides whether the conversion
        ' switch FhkDsw is printed or replaced by dashes.
        PrintLine(fn, "01  " + IIf(LB.設計基準仕様 = 0, "底版と平行(港湾基準)", "扶壁背面に直角(漁港基準)"))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎前壁検討位置")
        PrintLine(fn, "01  底版上面からの高さ h(m)")
        ' Position labels are consecutive characters starting at chrBase. The front wall takes the
        ' first four and the counterfort positions continue with the next two.
        chrBase = &H2460
        ' Four front wall positions are read from mvar検討前壁 at indexes 0 to 3, each labelled with
        ' its own character counted from chrBase.
        For i = 0 To 3
            PrintLine(fn, "$0  checkL1.pfm")
            PrintLine(fn, "00     " + CStr(ChrW(chrBase + i)))
            ' A position stored as exactly 1.0E-10 prints as dashes instead of a height. The
            ' comparison is exact, so only that stored value is treated this way.
            If LB.mvar検討前壁(i).Iti <> 1.0E-10 Then
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.mvar検討前壁(i).Iti))
            Else
                PrintLine(fn, "01    ------")
            End If
        Next
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  ◎底版検討箇所数")
        PrintLine(fn, "01  " + IIf(LB.検討底版 = 0, "２箇所検討", "３箇所検討"))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  ◎底版検討開始位置(①の位置)")
        PrintLine(fn, "01  " + IIf(LB.TeiSt = 0, "前壁中央", "前壁前面"))

        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  ◎扶壁検討位置")
        PrintLine(fn, "01  底版上面からの高さ hf(m)")
        For i = 0 To 1
            PrintLine(fn, "$0  checkL1.pfm")
            ' The labels continue after the four front wall positions, so the numbering runs on
            ' across both lists.
            PrintLine(fn, "00     " + CStr(ChrW(chrBase + 4 + i)))
            ' The flag is read from mvar検討扶壁, but the printed height comes from 検討扶壁, a separate
            ' member of LB. A cleared flag prints dashes whatever height is stored.
            If LB.mvar検討扶壁(i).Flg = True Then
                PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.検討扶壁(i)))
            Else
                PrintLine(fn, "01    ------")
            End If
        Next
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  ◎ﾌｰﾁﾝｸﾞせん断力の照査位置")
        PrintLine(fn, "01  " + IIf(LB.FcgSsw = 0, "付根位置", "付根位置より「ﾌｰﾁﾝｸﾞ高/2」離･･･"))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  ◎ﾌｰﾁﾝｸﾞ有効高さ(傾き1:3超の場合)")
        PrintLine(fn, "01  " + IIf(LB.fudsw = 0, "ﾌｰﾁﾝｸﾞ厚+ﾌｰﾁﾝｸﾞ先端からの距離/3", "ﾌｰﾁﾝｸﾞ厚+ﾌｰﾁﾝｸﾞﾊﾝﾁ"))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎扶壁かぶり、二段配筋間隔の換算")
        ' The conversion switch applies only to the 港湾 specification. The other specification
        ' prints dashes.
        If LB.設計基準仕様 = 0 Then '港湾設計基準
            PrintLine(fn, "01  " + IIf(LB.FhkDsw = 0, "傾斜角で換算しない", "傾斜角で換算する"))
        Else
            PrintLine(fn, "01    ------")
        End If

        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎扶壁検討時外力")
        PrintLine(fn, "01  " + IIf(LB.FGaiSw = 0, "底版上面までを考慮する", "底版下面までを考慮する"))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎扶壁有効幅(扶壁2枚時)")
        PrintLine(fn, "01  " + IIf(LB.FhkBe = 0, "片側にスラブがある場合", "両側にスラブがある場合"))
        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "$0  L1.pfm")
        PrintLine(fn, "00  " + "【吊  筋】")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎寸  法 (m)")
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇ h1")
        ' The four suspension-bar dimensions are read from 吊筋 through the etk吊筋 members, in the
        ' order h1, h2, b, l.
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.吊筋(LEnum.etk吊筋.etkh1)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇ h2")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.吊筋(LEnum.etk吊筋.etkh2)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇ b")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.吊筋(LEnum.etk吊筋.etkb)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00   ◇ l")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.000}", LB.吊筋(LEnum.etk吊筋.etkl)))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎吊筋本数")
        ' Nested IIf maps 0 to three bars and 1 to four bars. Every other value prints six.
        PrintLine(fn, "01  " + IIf(LB.吊筋数 = 0, "3本", IIf(LB.吊筋数 = 1, "4本", "6本")))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎吊筋の状態")
        PrintLine(fn, "01  " + IIf(LB.吊筋状態 = 0, "扶壁に吊筋配置", "扶壁に孔を配置"))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎不均等係数 k")
        PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.mvar吊筋k))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎ｺﾝｸﾘｰﾄ強度(t週間強度) t")
        ' Format 0 prints t as a whole number. A stored 4.0 prints as 4, and a fractional value is
        ' rounded to an integer.
        PrintLine(fn, "01  " + String.Format("{0,-8:0}", LB.mvar吊筋t))
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎鉄筋径計算 γb")
        ' These suspension-bar factors exist only under limit-state design. Allowable-stress
        ' design prints dashes.
        If LB.設計手法 = 1 Then
            PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.mvar吊筋Gb))
        Else
            PrintLine(fn, "01  " + "-----")
        End If
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎埋込長計算 α")
        If LB.設計手法 = 1 Then
            PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.mvar吊筋Alf))
        Else
            PrintLine(fn, "01  " + "-----")
        End If
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎構造物係数 γi")
        If LB.設計手法 = 1 Then
            PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.mvar吊筋γi))
        Else
            PrintLine(fn, "01  " + "-----")
        End If
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎pdに使用する荷重係数 γf")
        If LB.設計手法 = 1 Then
            PrintLine(fn, "01  " + String.Format("{0,-8:0.00}", LB.mvar吊筋γf))
        Else
            PrintLine(fn, "01  " + "-----")
        End If
        ' These three labels replace the shape labels left in CA from earlier.
        CA(0) = "終局常時"
        CA(1) = "使用時"
        CA(2) = "終局地震時"
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎埋込長計算のfbodのγｃ")
        If LB.設計手法 = 1 Then
            ' CA was reloaded just above. mvar吊筋Gc must be 0, 1 or 2.
            PrintLine(fn, "01  " + CA(LB.mvar吊筋Gc))
        Else
            PrintLine(fn, "01  " + "-----")
        End If
        PrintLine(fn, "$0  checkL1.pfm")
        PrintLine(fn, "00  " + "◎吊鉄筋")
        PrintLine(fn, "01  " + IIf(LB.mvar吊筋Dptn = 0, "前壁側のみ計算", "前壁/扶壁側それぞれ計算"))
        ' This is the only close of fn, reached after every section has been written.
        FileClose(fn)
    End Sub
End Module
