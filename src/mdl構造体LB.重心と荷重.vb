' Computes the concrete weight and centroid distance of each numbered piece of the structure's
' cross-section, plus heights above the tide level, ground-surface height, governing earth and
' water pressures, dynamic water pressure and the net load on the footing. Every member reads the
' same shared dimension tables (寸法, 寸法2), the elevations in 形状標高 and the tide levels in 潮位, and
' does not keep results between calls. comp重心 recomputes one piece on every call and returns
' either a printable formula or a number, so callers query it once per output item. Whenever
' Marume_Sw is 1, results are rounded through Marume.funMarume to 0.001 before they are returned.
' フーチング合成荷重 combines 地盤反力, フーチング自重 and, for one study pattern, 揚圧力 at the same position PosX.
Partial Module mdl構造体LB
Partial Structure LB_Para

    ''' <summary>
    ''' 重心(コンクリート)
    ''' </summary>
    Public ReadOnly Property comp重心(no As Integer, item As LEnum.enm重心) As Object
        Get
            ' sSikiW and sSikiX hold the text form of the weight and centroid formulas, built from
            ' the same operands as Wk and Xg. A piece that no branch assigns leaves both strings
            ' Nothing and both numbers at 0.
            Dim sSikiW As String
            Dim Wk As Double
            Dim sSikiX As String
            Dim Xg As Double

            Dim Hiz As Double
            ' Hiz - 底版厚 is the wall height above the base slab, and pieces 2 to 6 use it.
            Hiz = Me.寸法(LEnum.enm寸法.esz全高さ)                                  'フーチング高

            Dim W As Double
            W = Me.寸法(LEnum.enm寸法.esz全巾)                                      'パラペット根元中長

            Dim aa As Double
            aa = Me.寸法(LEnum.enm寸法.esz全奥行)                                   'Ｙｎ

            '2008.06.18.1600
            Dim HnL_y As Double
            HnL_y = Me.寸法(LEnum.enm寸法.eszハンチ厚)                  'Ｙ[底版ハンチ] , 下壁ハンチ厚
            Dim S_X As Double
            S_X = Me.寸法(LEnum.enm寸法.esz前壁厚)                      '前壁厚


            Dim 底版厚 As Double = Me.寸法(LEnum.enm寸法.esz底版厚)                 '
            Dim bc As Double = Me.寸法(LEnum.enm寸法.esz扶壁厚)                      '[扶壁厚]" ,Ｔｗ
            Dim bc_w As Double = Me.寸法(LEnum.enm寸法.esz扶壁頂長)                  '底幅
            Dim bc_h As Double = Me.寸法(LEnum.enm寸法.esz扶壁背高) '2008.06.18.1600 'HC

            ' The piece count used below is NFhk + 1, so NFhk = 1 gives two counterforts in every
            ' multiplied weight.
            Dim bc_n As Integer = NFhk + 1
            Dim PL As Double = Me.寸法(LEnum.enm寸法.esz扶壁間長)                    '[扶壁間長] , Ｌ
            Dim FlgHanti As Integer '断面の半ちの判定
            ' The flag is set only for one NFhk with W equal to PL + bc within 0.001. For example,
            ' W = 3.5, PL = 3.0 and bc = 0.5 gives 1. It then cuts the haunch count in pieces 6 to
            ' 9.
            If Me.NFhk = 1 AndAlso Math.Abs(W - PL - bc) < 0.001 Then '2008.06.18.1600
                FlgHanti = 1
            Else
                FlgHanti = 0
            End If

            Dim cta As Double

            Dim wMoment As Double

            '***************************************************************************
            '*  ※ フーチングの各要素の重量と，重心の計算
            '*  @入力
            'hiz:フーチング高（縦）
            'W：フーチング幅
            'aa：延長
            'HnL_y：主版ハンチ高
            '底版厚:底版厚
            'bc:扶壁幅
            'bc_w:扶壁幅
            'bc_h：扶壁高さ
            'bc_n：扶壁数
            'PL：扶壁間
            'FlgHanti：断面の半ち判定
            'S_x：前壁厚
            'bf_y:フーチング厚さ
            'bf_h:フーチングハンチ高
            'bf_x:フーチング長
            'no：番号
            '***************************************************************************
            If Me.形状種類 <> 2 Then
                ' These footing dimensions are read only in this branch; 形状種類 = 2 uses the 寸法2
                ' geometry instead.
                Dim bf_y As Double '"[ﾌｰﾁﾝｸﾞ厚] , ｈf
                bf_y = Me.寸法(LEnum.enm寸法.eszフーチング厚)
                Dim bf_h As Double '"[ﾌｰﾁﾝｸﾞﾊﾝﾁ] , haf
                bf_h = Me.寸法(LEnum.enm寸法.eszフーチングハンチ)
                Dim bf_x As Double '[ﾌｰﾁﾝｸﾞ長] , Ｌf
                bf_x = Me.寸法(LEnum.enm寸法.eszフーチング長)

                ' Each no from 1 to 11 is one piece, and Xg is measured from the front face at x =
                ' 0. Any other no assigns nothing, so it yields 0 and a Nothing formula.
                Select Case no
                    Case 1
                        ' XW is the slab length behind the footing, and its centroid sits at its
                        ' midpoint. For example, aa = 5 and bf_x = 1 give XW = 4 and Xg = 3.
                        Dim XW As Double = aa - bf_x '(3)底版条件部（右側）
                        sSikiW = Format(XW, "#0.00") & "x" & Format(底版厚, "#0.00") & "x" & Format(W, "#0.00")
                        Wk = XW * 底版厚 * W
                        sSikiX = Format(bf_x, "#0.00") & "+1/2x" & Format(XW, "#0.00") '(3)重心計算式
                        Xg = bf_x + 0.5 * XW '(3)重心

                    Case 2
                        ' The front wall is treated as a prism S_X thick and full width, standing
                        ' on the base slab, with its centroid at half its thickness past the
                        ' footing.
                        sSikiW = Format(S_X, "#0.00") & "x" & Format(W, "#0.00") & "x" & Format(Hiz - 底版厚, "#0.00")
                        Wk = S_X * W * (Hiz - 底版厚)
                        sSikiX = Format(bf_x, "#0.00") & "+1/2x" & Format(S_X, "#0.00")
                        Xg = bf_x + 0.5 * S_X

                    Case 3
                        sSikiW = Format(bc_w, "#0.00") & "x" & Format(bc, "#0.00") & "x" & Format(Hiz - 底版厚, "#0.00")
                        ' The count is printed only when bc_n is 2 or more, while Wk always
                        ' multiplies by bc_n.
                        If bc_n >= 2 Then
                            sSikiW = sSikiW & "x" & Format(bc_n, "0")
                        End If

                        ' The counterfort is treated as a rectangle bc_w long and bc thick,
                        ' repeated bc_n times, with its centroid at half bc_w behind the front
                        ' wall.
                        Wk = bc_w * bc * (Hiz - 底版厚) * bc_n
                        sSikiX = Format(bf_x + S_X, "#0.00") & "+1/2x" & Format(bc_w, "#0.00")
                        Xg = bf_x + S_X + 0.5 * bc_w

                    Case 4  'グリーンのインタラプト部
                        ' The sloping back part of each counterfort is a triangle whose length
                        ' runs from the counterfort top to the back end. Its centroid is one third
                        ' of that length from the wall side.
                        sSikiW = "1/2x" & Format(Hiz - 底版厚 - bc_h, "#0.00") & "x" & Format(aa - bf_x - S_X - bc_w, "#0.00") & "x" & Format(bc, "#0.00")
                        If bc_n >= 2 Then
                            sSikiW = sSikiW & "x" & Format(bc_n, "0")
                        End If
                        ' For example, Hiz = 4, 底版厚 = 0.5, bc_h = 1.5, run = 3, bc = 0.4 and bc_n
                        ' = 2 give 0.5 × 2 × 3 × 0.4 × 2 = 2.4.
                        Wk = 1 / 2 * (Hiz - 底版厚 - bc_h) * (aa - bf_x - S_X - bc_w) * bc * bc_n
                        sSikiX = Format(bf_x + S_X + bc_w, "#0.00") & "+1/3x" & Format(aa - bf_x - S_X - bc_w, "#0.00")
                        Xg = bf_x + S_X + bc_w + 1 / 3 * (aa - bf_x - S_X - bc_w)

                    Case 5
                        ' This is the rectangular lower strip of height bc_h under the triangle of
                        ' piece 4, and it has the same run.
                        sSikiW = Format(bc_h, "#0.00") & "x" & Format(bc, "#0.00") & "x" & Format(aa - bf_x - S_X - bc_w, "#0.00")
                        If bc_n >= 2 Then
                            sSikiW = sSikiW & "x" & Format(bc_n, "0")
                        End If
                        Wk = bc_h * bc * (aa - bf_x - S_X - bc_w) * bc_n
                        sSikiX = Format(bf_x + S_X + bc_w, "#0.00") & "+1/2x" & Format(aa - bf_x - S_X - bc_w, "#0.00")
                        Xg = bf_x + S_X + bc_w + 1 / 2 * (aa - bf_x - S_X - bc_w)

                    Case 6
                        If FlgHanti = 0 Then
                            sSikiW = "1/2x" & Format(HnL_y, "#0.00") & "$U2$Zx" & Format(Hiz - 底版厚, "#0.00") & "x" & Format(2 * bc_n, "0")
                            ' Two vertical haunch triangles sit at each counterfort, one on each
                            ' side. With FlgHanti = 1, only two are counted in total.
                            Wk = 1 / 2 * (HnL_y ^ 2) * (Hiz - 底版厚) * 2 * bc_n
                        Else
                            sSikiW = "1/2x" & Format(HnL_y, "#0.00") & "$U2$Zx" & Format(Hiz - 底版厚, "#0.00") & "x" & Format(2, "0")
                            Wk = 1 / 2 * (HnL_y ^ 2) * (Hiz - 底版厚) * 2
                        End If

                        sSikiX = Format(bf_x + S_X, "#0.00") & "+1/3x" & Format(HnL_y, "#0.00")
                        Xg = bf_x + S_X + 1 / 3 * HnL_y
                    Case 7
                        ' HnL_Sw = 0 gives a haunch prism of constant triangular section along the
                        ' run. Any other value tapers it by HnL_X.
                        If mdl変数.HnL_Sw = 0 Then
                            If FlgHanti = 0 Then
                                sSikiW = "1/2x" & Format(HnL_y, "#0.00") & "$U2$Zx" & Format(aa - bf_x - S_X - HnL_y, "#0.00") & "x" & Format(2 * bc_n, "0")
                                Wk = 1 / 2 * (HnL_y ^ 2) * (aa - bf_x - S_X - HnL_y) * 2 * bc_n
                            Else
                                sSikiW = "1/2x" & Format(HnL_y, "#0.00") & "$U2$Zx" & Format(aa - bf_x - S_X - HnL_y, "#0.00") & "x" & Format(2, "0")
                                Wk = 1 / 2 * (HnL_y ^ 2) * (aa - bf_x - S_X - HnL_y) * 2
                            End If

                            sSikiX = Format(bf_x + S_X + HnL_y, "#0.00") & "+1/2x" & Format(aa - bf_x - S_X - HnL_y, "#0.00")
                            Xg = bf_x + S_X + HnL_y + 1 / 2 * (aa - bf_x - S_X - HnL_y)
                        Else
                            ' yy is the haunch run behind the wall haunch, and HnL_y_x is the
                            ' shorter end length after removing HnL_X.
                            Dim yy As Double = aa - bf_x - S_X - HnL_y
                            Dim HnL_y_x As Double = yy - mdl変数.HnL_X
                            ' For example, yy = 2 and HnL_X = 0.5 give HnL_y_x = 1.5 and a
                            ' centroid offset of (8 + 12.25) / (4 × 5.5) ≈ 0.920 from the start of
                            ' the run.
                            Dim HnL_y_Xg As Double = (2 * yy ^ 2 + (yy + HnL_y_x) ^ 2) _
                                               / (4 * (2 * yy + HnL_y_x))
                            If FlgHanti = 0 Then
                                sSikiW = "1/6x" & Format(HnL_y, "#0.00") & "$U2$Zx(2x" & Format(yy, "#0.00") & "+" & Format(HnL_y_x, "#0.000") & ")x" & Format(2 * bc_n, "0")
                                ' The volume uses 1/6 × h² × (2·yy + end length) per haunch, which
                                ' reduces to the piece-7 prism when HnL_X = 0.
                                Wk = 1 / 6 * (HnL_y ^ 2) * (2 * yy + HnL_y_x) * 2 * bc_n
                            Else
                                sSikiW = "1/6x" & Format(HnL_y, "#0.00") & "$U2$Zx(2x" & Format(yy, "#0.00") & "+" & Format(HnL_y_x, "#0.000") & ")x" & Format(2, "0")
                                Wk = 1 / 6 * (HnL_y ^ 2) * (2 * yy + HnL_y_x) * 2
                            End If

                            sSikiX = Format(bf_x + S_X + HnL_y, "#0.00") & "+" & Format(HnL_y_Xg, "#0.000")
                            Xg = bf_x + S_X + HnL_y + HnL_y_Xg
                        End If

                    Case 8  '開口
                        If FlgHanti = 0 Then
                            ' The opening width is W minus each counterfort and its two haunches.
                            ' For example, W = 6, bc = 0.5, HnL_y = 0.3 and bc_n = 2 give 6 - 2.2
                            ' = 3.8.
                            sSikiW = "1/2x" & Format(HnL_y, "#0.00") & "$U2$Zx" & Format((W - (bc + 2 * HnL_y) * bc_n), "#0.000")
                            Wk = 1 / 2 * (HnL_y ^ 2) * (W - (bc + 2 * HnL_y) * bc_n)
                        Else
                            sSikiW = "1/2x" & Format(HnL_y, "#0.00") & "$U2$Zx" & Format((W - (bc + HnL_y) * bc_n), "#0.000")
                            Wk = 1 / 2 * (HnL_y ^ 2) * (W - (bc + HnL_y) * bc_n)
                        End If
                        sSikiX = Format(bf_x + S_X, "#0.00") & "+1/3x" & Format(HnL_y, "#0.00")
                        Xg = bf_x + S_X + 1 / 3 * HnL_y

                    Case 9 '2008.06.17.1730
                        If FlgHanti = 0 Then
                            sSikiW = "1/3x" & Format(HnL_y, "#0.00") & "$U3$Zx" & Format(2 * bc_n, "0")
                            ' This is a corner haunch volume of h³/3 per haunch, with its centroid
                            ' 5/8 of HnL_y past the wall face.
                            Wk = 1 / 3 * (HnL_y ^ 3) * 2 * bc_n
                        Else
                            sSikiW = "1/3x" & Format(HnL_y, "#0.00") & "$U3$Zx" & Format(bc_n, "0")
                            Wk = 1 / 3 * (HnL_y ^ 3) * bc_n
                        End If
                        sSikiX = Format(bf_x + S_X, "#0.00") & "+5/8x" & Format(HnL_y, "#0.00")
                        Xg = bf_x + S_X + 5 / 8 * HnL_y

                    Case 10 '背面の三角形
                        ' 形状種類 3 has no piece 10, so it returns an empty formula and zero weight
                        ' and centroid.
                        If Me.形状種類 = 3 Then
                            sSikiW = ""
                            Wk = 0
                            sSikiX = ""
                            Xg = 0
                            Exit Select
                        End If

                        sSikiW = Format(bf_x, "#0.00") & "x" & Format(bf_y, "#0.00") & "x" & Format(W, "#0.00")
                        ' The footing rectangle's centroid is at half its length.
                        Wk = bf_x * bf_y * W
                        sSikiX = "1/2x" & Format(bf_x, "#0.00")
                        Xg = 1 / 2 * bf_x
                    Case 11 'フーチング前面三角形の重量と重心
                        ' 形状種類 0 treats the haunch as a triangle over the whole footing length,
                        ' with its centroid at 2/3 bf_x. Type 1 uses a bf_h × bf_h triangle at the
                        ' back end. Other types give zero.
                        If Me.形状種類 = 0 Then
                            sSikiW = "1/2x" & Format(bf_x, "#0.00") & "x" & Format(bf_h, "#0.00") & "x" & Format(W, "#0.00")
                            Wk = 1 / 2 * bf_x * bf_h * W
                            sSikiX = "2/3x" & Format(bf_x, "#0.00")
                            Xg = bf_x * 2 / 3
                        ElseIf Me.形状種類 = 1 Then
                            sSikiW = "1/2x" & Format(bf_h, "#0.00") & "x" & Format(bf_h, "#0.00") & "x" & Format(W, "#0.00")
                            Wk = 1 / 2 * bf_h * bf_h * W
                            sSikiX = Format(bf_x - bf_h, "#0.00") & "+" & Format(bf_h, "#0.00") & "x2/3"
                            Xg = bf_x - bf_h + bf_h * 2 / 3
                        Else
                            sSikiW = ""
                            Wk = 0
                            sSikiX = ""
                            Xg = 0
                        End If
                End Select
            Else
                ' 形状種類 = 2 takes its pieces from the derived dimensions in 寸法2, and its angle S5
                ' is passed to Math.Tan and Math.Cos, which expect radians.
                Dim S6 As Double = Me.寸法(LEnum.enm寸法.esz前壁水平距離)               '[０６前面水平距離]' 前壁水平距離
                Dim S2 As Double = Me.寸法(LEnum.enm寸法.esz前壁鉛直部高)               '[０２前面垂直部高さ]" 前壁鉛直部高

                Dim S3 As Double = Me.寸法2(LEnum.enm寸法2.est前壁傾斜角)   '[０３前面傾斜角]" ,Th
                Dim S5 As Double = Me.寸法2(LEnum.enm寸法2.est前壁傾斜角2)

                ' No centroid formula text is produced for this shape type, so ejs式X always
                ' returns an empty string here.
                sSikiX = ""
                Select Case no
                    Case LEnum.enm重心.ejP1   '三角形AとBとの差分
                        sSikiW = Format(S_X, "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.estl1), "#0.000") & "x" & Format(W, "#0.000") 'P1
                        Wk = S_X * Me.寸法2(LEnum.enm寸法2.estl1) * W
                        ' The piece centroid is the mean of the S6 and estW2 positions.
                        Xg = (S6 + Me.寸法2(LEnum.enm寸法2.estW2)) / 2

                    Case LEnum.enm重心.ejP2    '三角形Ｃ
                        sSikiW = "1/2x" & Format(S_X, "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.estl4), "#0.000") & "x" & Format(W, "#0.000") 'P2
                        Wk = 1 / 2 * S_X * Me.寸法2(LEnum.enm寸法2.estl4) * W
                        Xg = (S6 * 3 + Me.寸法2(LEnum.enm寸法2.estW2) - Me.寸法2(LEnum.enm寸法2.estw3)) / 3

                    Case LEnum.enm重心.ejP3    '保護コンクリートP3と保護コンDIFFと保護コンP4
                        sSikiW = Format(aa, "#0.000") & "x" & Format(底版厚, "#0.000") & "x" & Format(W, "#0.000") 'P3  保護コン
                        Wk = aa * 底版厚 * W
                        Xg = aa / 2

                    Case LEnum.enm重心.ejP4    '隔壁P5,P6とP7-T1’-T2は開口のため除く
                        sSikiW = "1/2x" & Format(HnL_y, "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.estl7), "#0.000") & "x" & Format(bc, "#0.000") 'P4 隔壁
                        Wk = 1 / 2 * HnL_y * Me.寸法2(LEnum.enm寸法2.estl7) * bc
                        ' The centroid is the usual triangle form: the sum of the vertex positions
                        ' divided by 3, with X2 counted twice and w4 subtracted.
                        Xg = (Me.寸法2(LEnum.enm寸法2.estX1) + Me.寸法2(LEnum.enm寸法2.estX2) * 2 - Me.寸法2(LEnum.enm寸法2.estw4)) / 3

                    Case LEnum.enm重心.ejP5    'P5&P6   P8&P9隔壁4D、8Dはパターン1と同じ
                        sSikiW = "1/2x" & Format(Me.寸法2(LEnum.enm寸法2.estW6), "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.esth4), "#0.000") & "x" & Format(bc, "#0.000") 'P5,P6 隔壁or開口
                        Wk = 1 / 2 * Me.寸法2(LEnum.enm寸法2.estW6) * Me.寸法2(LEnum.enm寸法2.esth4) * bc
                        Xg = (Me.寸法2(LEnum.enm寸法2.estx3) + Me.寸法2(LEnum.enm寸法2.estX5) * 2) / 3

                    Case LEnum.enm重心.ejP6    'P6
                        sSikiW = Format(Me.寸法2(LEnum.enm寸法2.estW5), "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.esth4), "#0.000") & "x" & Format(bc, "#0.000") 'P6
                        Wk = Me.寸法2(LEnum.enm寸法2.estW5) * Me.寸法2(LEnum.enm寸法2.esth4) * bc
                        Xg = (Me.寸法2(LEnum.enm寸法2.estX5) + Me.寸法(LEnum.enm寸法.esz全奥行)) / 2

                    Case LEnum.enm重心.ejP7 'P7こっちは斜めオリジナメカニズム設計資料p88
                        sSikiW = "1/2x" & Format(Me.寸法2(LEnum.enm寸法2.estw4), "#0.000") & "x" & Format(HnL_y, "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.esth4), "#0.000") & "x2"     'P7　重量1
                        Wk = 1 / 2 * Me.寸法2(LEnum.enm寸法2.estw4) * HnL_y * Me.寸法2(LEnum.enm寸法2.esth4) * 2

                        ' The centroid is shifted by the slope offset of half the height h4 at
                        ' angle S5.
                        Xg = Me.寸法2(LEnum.enm寸法2.estx3) + (Me.寸法2(LEnum.enm寸法2.estw4) / 3) + (Me.寸法2(LEnum.enm寸法2.esth4) * 0.5 * Math.Tan(S5))
                    Case LEnum.enm重心.ejP8    'P8　後座面高底版P9とDIFF.(Qx/4)
                        sSikiW = "1/3x" & Format(HnL_y, "#0.000") & "x" & Format(HnL_y, "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.estl7), "#0.000") & "x2"     'P8　重量1
                        Wk = 1 / 3 * HnL_y * HnL_y * Me.寸法2(LEnum.enm寸法2.estl7) * 2

                        ' cta is a negative offset, combining 3/4 of HnL_y along cos S5 and 3/8 of
                        ' l7 along sin S5, taken back from X2.
                        cta = -HnL_y * 3 / 4 * Math.Cos(S5) + -Me.寸法2(LEnum.enm寸法2.estl7) * 3 / 8 * Math.Sin(S5)
                        Xg = cta + Me.寸法2(LEnum.enm寸法2.estX2)

                    Case LEnum.enm重心.ejP9    '隔壁なし断面時　P9' 後座面高'# 0  else   if 無し#0
                        sSikiW = "1/2x" & Format(Me.寸法2(LEnum.enm寸法2.estl3), "#0.000") & "x" & Format(HnL_y, "#0.000") & "^2 x2"     'P9　重量1
                        Wk = 1 / 2 * Me.寸法2(LEnum.enm寸法2.estl3) * HnL_y ^ 2 * 2

                        Xg = Me.寸法2(LEnum.enm寸法2.estx4) + Me.寸法2(LEnum.enm寸法2.estl7) + Me.寸法2(LEnum.enm寸法2.estl3) * 0.5

                    Case LEnum.enm重心.ejP10   '隔壁D3とT3は杭のため除く
                        sSikiW = "1/3x" & Format(Me.寸法2(LEnum.enm寸法2.estl7), "#0.000") & "x" & Format(HnL_y, "#0.000") & "^2 x2"     'P10　重量1
                        Wk = 1 / 3 * Me.寸法2(LEnum.enm寸法2.estl7) * HnL_y ^ 2 * 2

                        ' This is a cubic haunch form like piece 9, with its centroid 5/8 along l7
                        ' from x4.
                        Xg = Me.寸法2(LEnum.enm寸法2.estx4) + Me.寸法2(LEnum.enm寸法2.estl7) * 5 / 8

                    Case LEnum.enm重心.ejP11 '隔壁T1’が杭に噛んでいることを仮定している
                        sSikiW = "1/2x" & Format(Me.寸法2(LEnum.enm寸法2.estw4), "#0.000") & "x" & Format(Me.寸法2(LEnum.enm寸法2.estl6), "#0.000") & "x" & Format(HnL_y, "#0.000")     'P11　重量
                        Wk = 1 / 2 * Me.寸法2(LEnum.enm寸法2.estw4) * Me.寸法2(LEnum.enm寸法2.estl6) * HnL_y

                        Xg = Me.寸法2(LEnum.enm寸法2.estx3) + (Me.寸法2(LEnum.enm寸法2.estl7) + Me.寸法2(LEnum.enm寸法2.estw4)) / 3

                    Case LEnum.enm重心.ejP12
                        sSikiW = "1/3x" & Format(Me.寸法2(LEnum.enm寸法2.estw4), "#0.000") & "x" & Format(HnL_y, "#0.000") & "^2 x2"     'P12　重量1
                        Wk = 1 / 3 * Me.寸法2(LEnum.enm寸法2.estw4) * HnL_y ^ 2 * 2

                        Xg = Me.寸法2(LEnum.enm寸法2.estx3) + (Me.寸法2(LEnum.enm寸法2.estw4) * 5 / 8) + (HnL_y * 3 / 8 * Math.Tan(S5))

                    Case LEnum.enm重心.EjP13
                        ' Pieces P13 and P14 exist only when the vertical front part S2 is taller
                        ' than the slab. Otherwise Wk and Xg stay 0 and the formula stays Nothing.
                        If S2 > 底版厚 Then
                            sSikiW = "1/2x" & Format(Me.寸法2(LEnum.enm寸法2.estx3), "#0.000") & "x" & Format(S2 - 底版厚, "#0.000") & "x" & Format(W, "#0.000")        'Ｔａ重量
                            Wk = 1 / 2 * Me.寸法2(LEnum.enm寸法2.estx3) * (S2 - 底版厚) * W
                            Xg = Me.寸法2(LEnum.enm寸法2.estx3) / 3
                        End If

                    Case LEnum.enm重心.EjP14
                        If S2 > 底版厚 Then
                            ' The front wall thickness is converted to its horizontal width along
                            ' the slope by dividing by cos S5.
                            sSikiW = "1/2x" & Format(S_X / Math.Cos(S5), "#0.000") & "x" & Format(S2 - 底版厚, "#0.000") & "x" & Format(W, "#0.000")
                            Wk = 1 / 2 * S_X / Math.Cos(S5) * (S2 - 底版厚) * W
                            Xg = (S_X / Math.Cos(S5) + Me.寸法2(LEnum.enm寸法2.estx3)) / 3
                        End If
                    Case Else
                        sSikiW = ""
                        Wk = 0
                        Xg = 0
                End Select
            End If

            ' Weight and centroid are rounded before the moment is formed, so the moment is the
            ' product of the two displayed values.
            If Marume_Sw = 1 Then
                Wk = Marume.funMarume(Wk, 0.001, 0)
                Xg = Marume.funMarume(Xg, 0.001, 0)
            End If

            ' For example, Wk = 12.000 and Xg = 3.000 give a moment of 36.000, which is rounded
            ' again.
            wMoment = Wk * Xg
            If Marume_Sw = 1 Then
                wMoment = Marume.funMarume(wMoment, 0.001, 0)
            End If

            ' Only the selected value is returned, so every item a caller needs repeats the whole
            ' computation. An unknown item shows a message box and halts in Stop.
            Select Case item
                Case LEnum.enm重心.ejs式W
                    comp重心 = sSikiW
                Case LEnum.enm重心.ejsW
                    comp重心 = Wk
                Case LEnum.enm重心.ejs式X
                    comp重心 = sSikiX
                Case LEnum.enm重心.ejsX
                    comp重心 = Xg
                Case LEnum.enm重心.ejsM
                    comp重心 = wMoment
                Case Else
                    MsgBox("重心番号が異常です", MsgBoxStyle.OkOnly, "Property comp重心() Error")
                    Stop
            End Select
        End Get
    End Property

    ''' <summary>
    ''' 高さ
    ''' </summary>
    Public Function 高さ(ByVal item As LEnum.enm高さ) As Double
        ' All three heights are measured from 潮位(2).
        Select Case item
            Case LEnum.enm高さ.etsRWLto天端高
                高さ = Me.形状標高(LEnum.enm標高.ehk天端高) - 潮位(2) 'RWLからの天端高さ

            Case LEnum.enm高さ.etsRWLto盛土高
                高さ = Me.形状標高(LEnum.enm標高.ehk盛土高) - 潮位(2) '盛土高さ高さ

            ' The top of the slab is the installation elevation plus 底版厚. For example, 潮位(2) = 3,
            ' 据付高 = -2 and 底版厚 = 0.5 give 4.5 between them.
            Case LEnum.enm高さ.etsRWLto盤上
                高さ = 潮位(2) - Me.形状標高(LEnum.enm標高.ehk据付高) - (Me.寸法(LEnum.enm寸法.esz底版厚)) 'RWLからの盤上高さ
            Case Else
                MsgBox("項目名が異常です", MsgBoxStyle.OkOnly, "Function 高さ() Error")
                Stop
        End Select
    End Function

    ''' <summary>
    ''' 地表面高さ
    ''' </summary>
    Public Function 地表面高さ(ByVal PosX As Double) As Double

        ' Outside the span from the footing length to the total depth, the ground height is 0
        ' rather than an elevation.
        If PosX >= Me.寸法(LEnum.enm寸法.eszフーチング長) And
            PosX <= Me.寸法(LEnum.enm寸法.esz全奥行) Then
            ' Only PP(0) to PP(2) are used. The ground line runs from the top elevation at the
            ' footing end to the fill elevation at the back, and the result is read back from
            ' PP(2).y at PosX.
            Dim PP(10) As CPoint
            For i As Integer = 0 To PP.Length - 1
                PP(i) = New CPoint
            Next
            PP(0).x = Me.寸法(LEnum.enm寸法.eszフーチング長)
            PP(0).y = Me.形状標高(LEnum.enm標高.ehk天端高)
            PP(1).x = Me.寸法(LEnum.enm寸法.esz全奥行)
            PP(1).y = Me.形状標高(LEnum.enm標高.ehk盛土高)
            PP(2).x = PosX
            Math01.直線補間(PP(0), PP(1), PP(2))
            地表面高さ = PP(2).y
        Else
            地表面高さ = 0
        End If
        If Marume_Sw = 1 Then
            地表面高さ = Marume.funMarume(地表面高さ, 0.001, 0)
        End If
    End Function

    ''' <summary>
    ''' 合成荷重,引波時による壁面の最大
    ''' </summary>
    Public Function 荷重引波圧Max() As Double

        ' The returned value is the 水圧 entry at index 1 of 荷重引波圧, not a scan over all entries.
        Dim Ph As Double = Me.荷重引波圧(1, LEnum.enm荷重.ekj水圧) '5/12 修正(引波圧→静水時)

        荷重引波圧Max = Ph

    End Function

    ''' <summary>
    ''' 検討ケースの残留水圧の最大
    ''' </summary>
    Public Function 荷重残留水圧Max() As Double

        ' As with 荷重引波圧Max, only the 水圧 entry at index 1 is read.
        Dim Ph As Double = Me.荷重残留水圧(1, LEnum.enm荷重.ekj水圧) '5/12 修正(残留水圧→静水時)　残留水圧は静水位としている

        荷重残留水圧Max = Ph

    End Function

    ''' <summary>
    ''' 検討ケースの土圧の最大
    ''' </summary>
    Public Function 荷重土圧Max(ByVal item As LEnum.enm荷重) As Double

        荷重土圧Max = 0
        ' Each case reads its own count: 0 常時, 1 地震時, 2 引波時.
        ' Starting from 0 means a zero count or all-negative pressures return 0.
        For i As Integer = 0 To 荷重土圧数(If(item = LEnum.enm荷重.ekj常時, 0, If(item = LEnum.enm荷重.ekj地震時, 1, 2))) - 1 '2010.07.20 常時と地震時、津波時の土圧の数の違いに対応
            ' The running maximum starts at 0, and 荷重土圧 is called again for the assignment, so it
            ' must return the same value for the same arguments.
            If 荷重土圧Max < Me.荷重土圧(i, item) Then
                荷重土圧Max = Me.荷重土圧(i, item)
            End If
        Next
    End Function

    ''' <summary>
    ''' 模式図用 土圧(逆三角形の長さを残留水圧の2倍までに修正)
    ''' </summary>
    Public Function 荷重土圧Max模式図(ByVal item As LEnum.enm荷重) As Double
        Dim PsMax As Double
        Dim PsMax_jin As Double
        Dim PsMax_tu As Double
        Dim YhMax As Double
        Dim PrwMax As Double

        ' All three earth pressure maxima are read on every call, although only one of them is
        ' used for a given item.
        PsMax = 荷重土圧Max(LEnum.enm荷重.ekj常時)
        PsMax_jin = 荷重土圧Max(LEnum.enm荷重.ekj地震時)
        PsMax_tu = 荷重土圧Max(LEnum.enm荷重.ekj引波時)
        PrwMax = 荷重残留水圧Max()
        YhMax = 荷重引波圧Max()

        ' The diagram value is never less than twice the residual water pressure. For example,
        ' PsMax = 10 and PrwMax = 8 give 16. For 引波時, it is also raised to at least twice the
        ' draw-down pressure.
        If item = LEnum.enm荷重.ekj常時 Then
            荷重土圧Max模式図 = CDbl(IIf(PsMax > PrwMax * 2, PsMax, PrwMax * 2))
        ElseIf item = LEnum.enm荷重.ekj地震時 Then
            荷重土圧Max模式図 = CDbl(IIf(PsMax_jin > PrwMax * 2, PsMax_jin, PrwMax * 2))
        Else
            荷重土圧Max模式図 = CDbl(IIf(PsMax_tu > PrwMax * 2, PsMax_tu, PrwMax * 2))
            荷重土圧Max模式図 = CDbl(IIf(荷重土圧Max模式図 > YhMax * 2, 荷重土圧Max模式図, YhMax * 2))
        End If

    End Function

    ''' <summary>
    ''' 動水圧関連
    ''' </summary>
    Public Sub Dousui(ByVal Level As Double, ByRef Pdw As Double,
                     ByRef Hdw As Double, ByRef bb As Double,
                     ByRef Gy As Double, ByRef Mdw As Double, Optional ByVal Gf As Double = 1)
        Dim yy As Double
        ' yy is the water depth from the design level DsLv down to Level, and depths under 0.0001
        ' count as dry.
        yy = Me.DsLv - Level
        If yy < 0.0001 Then
            Pdw = 0
            Hdw = 0
            bb = 0
            Gy = 0
            Mdw = 0
        Else
            ' The resultant pressure per unit width is 7/12 × Kh × γw × √H × y^1.5. For example,
            ' Kh = 0.1, γw = 10, H = 4 and y = 4 give 7/12 × 0.1 × 10 × 2 × 8 ≈ 9.333.
            Pdw = Marume.funMarume(7 / 12 * Me.DsKh * Me.単重(2) * Math.Sqrt(Me.DsHH) * yy ^ (3 / 2), 0.001, 0)
            ' With no NFhk value the full width is loaded; otherwise half the width is used per
            ' load.
            If Me.NFhk = 0 Then
                bb = Me.寸法(LEnum.enm寸法.esz全巾) 'LB002_キー部の全巾を用いる
            Else
                bb = Me.寸法(LEnum.enm寸法.esz全巾) * 0.5 'LB002_キー部の全巾を用いる
            End If
            ' The width factor Gf defaults to 1, so it scales the force only when the caller
            ' passes it.
            Hdw = Marume.funMarume(Pdw * bb * Gf, 0.001, 0)
            ' The force acts 2/5 of the water depth above Level. For example, a depth of 4 gives a
            ' lever arm of 1.6 for Mdw.
            Gy = Marume.funMarume(2 / 5 * (Me.DsLv - Level), 0.001, 0)
            Mdw = Marume.funMarume(Hdw * Gy, 0.001, 0)
        End If

    End Sub

    ''' <summary>
    ''' 動水圧の式
    ''' </summary>
    Public Sub DousuiK(ByVal Level As Double, ByRef yy As Double, ByRef Pdw As Double)
        ' yy is returned through ByRef so that callers get the clipped depth along with the
        ' pressure.
        yy = Me.DsLv - Level
        If yy < 0.0001 Then
            yy = 0
            Pdw = 0
        Else
            ' This is the pressure intensity at depth yy, 7/8 × Kh × γw × √(H·yy). For example, Kh
            ' = 0.1, γw = 10, H = 4 and yy = 1 give 1.75.
            Pdw = Marume.funMarume(7 / 8 * Me.DsKh * Me.単重(2) * Math.Sqrt(Me.DsHH * yy), 0.001, 0)
        End If
    End Sub

    ''' <summary>
    ''' フーチング合成荷重
    ''' </summary>
    ''' <param name="item">
    ''' ejk常時,  地震時, 引き波時
    ''' </param>
    Public Function フーチング合成荷重(ByVal PosX As Double, ByVal item As LEnum.enm荷重) As Double

        ' Uplift is subtracted only for 検討パターン 2 with 揚圧力考慮 set. `And` evaluates both conditions
        ' either way.
        If Me.検討パターン = 2 And Me.揚圧力考慮 Then
            フーチング合成荷重 = 地盤反力(PosX, item) - フーチング自重(PosX) - 揚圧力(PosX)
        Else
            フーチング合成荷重 = 地盤反力(PosX, item) - フーチング自重(PosX)
        End If

        If Marume_Sw = 1 Then
            フーチング合成荷重 = Marume.funMarume(フーチング合成荷重, 0.001, 0)
        End If

    End Function


    ''' <summary>
    ''' フーチング自重
    ''' </summary>
    Public Function フーチング自重(ByVal PosX As Double) As Double
        Dim P(10) As CPoint
        For i As Integer = 0 To P.Length - 1
            P(i) = New CPoint
        Next

        ' Outside 0 to the footing length, self-weight is 0.
        If Me.寸法(LEnum.enm寸法.eszフーチング長) < PosX Or PosX < 0 Then
            フーチング自重 = 0
        Else
            Dim WfTankin As Double '杭に土がのった時の杭の重さ
            ' The unit weight 盤重 is used, unless 潮位(2) is at or below the installation elevation,
            ' in which case 単重(1) is used instead.
            WfTankin = CDbl(盤重)

            If Me.潮位(2) <= Me.形状標高(LEnum.enm標高.ehk据付高) Then
                WfTankin = mdl変数.LB.単重(1)
            End If

            'フーチングホゾ位置の構造体への切り替えによる変更
            P(0).x = 0
            ' The load varies linearly from the footing thickness at the front to thickness plus
            ' haunch at the footing end. For example, unit weight 24, thickness 0.5 and haunch 0.3
            ' give 12 at x = 0 and 19.2 at the footing end.
            P(0).y = WfTankin * Me.寸法(LEnum.enm寸法.eszフーチング厚)
            P(1).x = Me.寸法(LEnum.enm寸法.eszフーチング長)
            P(1).y = WfTankin * (Me.寸法(LEnum.enm寸法.eszフーチング厚) + Me.寸法(LEnum.enm寸法.eszフーチングハンチ))
            P(2).x = PosX
            Call Math01.直線補間(P(0), P(1), P(2))
            フーチング自重 = P(2).y
        End If
        If Marume_Sw = 1 Then
            フーチング自重 = Marume.funMarume(フーチング自重, 0.001, 0)
        End If
    End Function


    ''' <summary>
    ''' 揚圧力
    ''' </summary>
    Public Function 揚圧力(ByVal PosX As Double) As Double

        ' Uplift acts only from the 距離 position back to the total depth, and is 0 elsewhere.
        If PosX < Me.荷重揚圧力(LEnum.eap揚圧力.eap距離) Or PosX > Me.寸法(LEnum.enm寸法.esz全奥行) Then
            揚圧力 = 0
        Else
            ' Intensity falls linearly from full strength at the 距離 position to 0 at the total
            ' depth. For example, 距離 = 1, 全奥行 = 5, strength = 20 and PosX = 3 give 20 × 2 / 4 =
            ' 10.
            Dim BB As Double = Me.寸法(LEnum.enm寸法.esz全奥行) - Me.荷重揚圧力(LEnum.eap揚圧力.eap距離) 'フーチング前面から揚圧が作用する範囲の距離
            Dim AA As Double = Me.寸法(LEnum.enm寸法.esz全奥行) - PosX
            揚圧力 = Me.荷重揚圧力(LEnum.eap揚圧力.eap強度) * AA / BB
        End If

        If Marume_Sw = 1 Then
            揚圧力 = Marume.funMarume(揚圧力, 0.001, 0)
        End If

    End Function

End Structure
End Module
