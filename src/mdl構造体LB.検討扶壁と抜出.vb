' Computes, on demand, the values for two reinforced-section checks on this LB_Para structure: one
' for the buttress section picked by no, and one for the pull-out bars. Each getter rebuilds its
' whole chain on every call and then returns the one quantity picked by item, so a caller that
' needs several figures makes several calls. The chain draws on the structure's dimensions, member
' forces, bar types and counts, cover values and 許容応力度(4). In the buttress check, 形状種類, 設計基準仕様 and
' SW_Fk_d choose which geometry gives the section depth. In the pull-out check, the load comes
' from comp検討前壁 or comp検討底版, and whenever Marume_Sw is 1 the intermediate values pass through
' funMarume as they are formed, so later steps use the adjusted figures.
Partial Module mdl構造体LB
    Partial Structure LB_Para

#Region " Public "
#End Region

#Region " Private "

        ''' <summary>
        ''' no selects the checked buttress section (0, 1 or 2), and item selects which value is
        ''' returned. Only the arrays and locals the chosen branches assign hold meaningful values:
        ''' for example, ks stays zero unless 設計基準仕様 is nonzero and 形状種類 is not 2, and LBe is filled
        ''' only when NFhk is nonzero and かぶり(11) is below 0.0001.
        ''' </summary>
        Public ReadOnly Property comp検討扶壁(ByVal no As Integer, ByVal item As mdltypedef.enm検討扶壁) As Double
            Get

                ' Scratch slots for the geometry steps; different branches use different indices
                ' (0 and 1, or 10 to 15).
                Dim Lkfz(20) As Double
                ' Indices 1 to 3 hold the actual diameters of bar rows 0 to 2, and index 0 is not
                ' used.
                Dim FhkD(3) As Double

                Dim Lkf As Double

                Dim hfk As Double
                Dim Q As Double
                Dim Q1 As Double
                Dim Aj0 As Double
                Dim Aj As Double
                Dim b1 As Double
                Dim dk As Double
                Dim Gfk As Double
                Dim Af As Double
                Dim dk1 As Double
                Dim Je As Double
                Dim tauc As Double
                Dim taus As Double
                Dim p As Double
                Dim np As Double
                Dim kイf As Double
                Dim sig_t As Double
                Dim sig_c As Double
                Dim sig As Double
                Dim tau0 As Double
                Dim Lfk As Double
                Dim Lf As Double
                Dim ds As Double
                Dim Lp(10) As CPoint
                For i As Integer = 0 To Lp.Length - 1
                    Lp(i) = New CPoint
                Next

                ' ks(1) to ks(4) hold the figures returned for ekc有効高1 to 4, and they are set only
                ' in the 設計基準仕様 <> 0 branches.
                Dim ks(6) As Double
                ' LBe(0) to LBe(5) hold the widths from which Af is chosen when NFhk is nonzero,
                ' and they are returned for ekcBe0 to ekcBe5.
                Dim LBe(20) As Double

                ' This is a first value for Af only; the NFhk block below always assigns Af again.
                Af = Me(LEnum.enm寸法.esz全巾) * 100#
                b1 = Me(LEnum.enm寸法.esz扶壁厚) * 100#
                ' dk is a fixed factor used by the p, np and sig_c steps, and the 15 and 30 in the
                ' kイf formula take the same values as dk and 2·dk.
                dk = 15#
                ' Rows 1 and 2 fall back to the row-0 diameter when their bar type is 0 or
                ' negative, so a missing row never gives a zero diameter.
                FhkD(1) = mdlTypedef1.鉄筋径(扶壁鉄筋種別(no, 0), LEnum.eti鉄筋Info.実径)
                FhkD(2) = IIf(扶壁鉄筋種別(no, 1) > 0, mdlTypedef1.鉄筋径(扶壁鉄筋種別(no, 1), LEnum.eti鉄筋Info.実径), FhkD(1))
                FhkD(3) = IIf(扶壁鉄筋種別(no, 2) > 0, mdlTypedef1.鉄筋径(扶壁鉄筋種別(no, 2), LEnum.eti鉄筋Info.実径), FhkD(1))

                Dim ksf As Double
                ' When 検討パターン is 2 the second moment is used as is; otherwise it is divided by 1.5
                ' before the comparison.
                ksf = IIf(検討パターン = 2, 1, 1.5)

                ' The index 2 - no reverses the order: no 0 reads column 2 and no 2 reads column
                ' 0. For example, with row-0 moment 100, row-1 moment 180 and ksf 1.5, 180 / 1.5 =
                ' 120 exceeds 100, so Q = 120 and Q1 is the row-1 shear / 1.5, unless 検討パターン is 0,
                ' which always takes row 0.
                If 扶壁モーメント(0, 2 - no) > 扶壁モーメント(1, 2 - no) / ksf Or 検討パターン = 0 Then
                    Q = 扶壁モーメント(0, 2 - no)
                    Q1 = 扶壁せん断(0, 2 - no)
                Else
                    Q = 扶壁モーメント(1, 2 - no) / ksf
                    Q1 = 扶壁せん断(1, 2 - no) / ksf
                End If

                If Marume_Sw = 1 Then
                    Q = funMarume(Q, 0.001, 0)
                    Q1 = funMarume(Q1, 0.001, 0)
                End If

                ' This branch reads the global mdl変数.LB, not Me, both for the override value
                ' かぶり(11) and for the full width. A かぶり(11) below 0.0001 counts as "not given".
                If NFhk = 0 Then
                    If mdl変数.LB.かぶり(11) < 0.0001 Then
                        Af = mdl変数.LB(LEnum.enm寸法.esz全巾) * 100#
                    Else
                        Af = mdl変数.LB.かぶり(11)
                    End If
                Else '縦壁ありの場合
                    If mdl変数.LB.かぶり(11) < 0.0001 Then
                        ' Af is the smaller of two candidate widths. For example, with 張出長 0.5,
                        ' 扶壁厚 0.4, ハンチ厚 0.2, a height of 3.0 and 扶壁間長 3.0: LBe(0) = 70, LBe(1) =
                        ' 20, LBe(2) = 600, LBe(3) = 70 + 20 + 75 = 165, LBe(4) = 260, LBe(5) =
                        ' 130 + 70 = 200, so Af = 165.
                        If FhkBe = 0 Then  '扶壁を長辺方向に取った場合
                            LBe(0) = Me(LEnum.enm寸法.esz張出長) + Me(LEnum.enm寸法.esz扶壁厚) * 0.5
                            LBe(1) = Me(LEnum.enm寸法.eszハンチ厚)
                            If no = 0 Then
                                ' For no 1 and 2 the height is reduced by Me.検討扶壁(0) or Me.検討扶壁(1)
                                ' respectively; the same pattern recurs in every height and offset
                                ' step below.
                                LBe(2) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚)
                            ElseIf no = 1 Then
                                LBe(2) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(0)
                            Else
                                LBe(2) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(1)
                            End If
                            LBe(0) = LBe(0) * 100#
                            LBe(1) = LBe(1) * 100#
                            ' LBe(2) is doubled here, so the LBe(2) / 8 term in the next lines
                            ' adds a quarter of the scaled height.
                            LBe(2) = LBe(2) * 100# * 2
                            LBe(3) = LBe(0) + LBe(1) + LBe(2) / 8  'Be1の場合
                            LBe(4) = Me(LEnum.enm寸法.esz扶壁間長) - Me(LEnum.enm寸法.esz扶壁厚)  'Be2の場合
                            LBe(4) = LBe(4) * 100#
                            LBe(5) = LBe(4) * 0.5 + LBe(0)
                            Af = LBe(3)
                            If Af > LBe(5) Then
                                Af = LBe(5)
                            End If
                        Else
                            LBe(0) = Me(LEnum.enm寸法.esz扶壁厚)
                            LBe(1) = Me(LEnum.enm寸法.eszハンチ厚)
                            If no = 0 Then
                                LBe(2) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚)
                            ElseIf no = 1 Then
                                LBe(2) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(0)
                            Else
                                LBe(2) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(1)
                            End If
                            LBe(0) = LBe(0) * 100#
                            LBe(1) = LBe(1) * 100#
                            LBe(2) = LBe(2) * 100# * 2
                            ' In this orientation the hunch and height terms count on both sides
                            ' of the buttress thickness, and the cap is the whole 扶壁間長 without
                            ' subtracting the thickness.
                            LBe(3) = LBe(0) + 2 * (LBe(1) + LBe(2) / 8)
                            LBe(4) = Me(LEnum.enm寸法.esz扶壁間長) * 100#
                            Af = LBe(3)
                            If Af > LBe(4) Then
                                Af = LBe(4)
                            End If
                        End If
                    Else
                        Af = mdl変数.LB.かぶり(11)
                    End If
                End If

                ' funMarume is applied once to Af, after all the Af branches, so it covers the
                ' override value as well.
                If Marume_Sw = 1 Then
                    Af = funMarume(Af, 0.1, 0)
                End If

                ' Three routes give the depth hfk, cover Gfk, effective depth dk1, ds and sig: the
                ' 設計基準仕様 = 0 route, the two SW_Fk_d routes, and the 形状種類 = 2 route.
                If 形状種類 <> 2 Then

                    If mdl変数.LB.設計基準仕様 = 0 Then

                        ' Lp(0) and Lp(1) are the two ends of the sloped back edge, and Lp(2)
                        ' carries the height of the section being checked.
                        Lp(0).x = Me(LEnum.enm寸法.eszフーチング長) + Me(LEnum.enm寸法.esz前壁厚) + Me(LEnum.enm寸法.esz扶壁頂長)
                        Lp(0).y = Me(LEnum.enm寸法.esz全高さ)
                        Lp(1).x = Me(LEnum.enm寸法.esz全奥行)
                        Lp(1).y = Me(LEnum.enm寸法.esz底版厚) + Me(LEnum.enm寸法.esz扶壁背高)
                        ' Lp(2).x is set to a tiny nonzero value and then read back after 直線補間, so
                        ' this code relies on that call to write the horizontal position on the
                        ' Lp(0)–Lp(1) line at height Lp(2).y.
                        Lp(2).x = 0.0000000001
                        If no = 0 Then
                            Lp(2).y = Me(LEnum.enm寸法.esz底版厚) + Me(LEnum.enm寸法.esz扶壁背高)
                        ElseIf no = 1 Then
                            Lp(2).y = Me(LEnum.enm寸法.esz底版厚) + Me.検討扶壁(0)
                        Else
                            Lp(2).y = Me(LEnum.enm寸法.esz底版厚) + Me.検討扶壁(1)
                        End If

                        Call Math01.直線補間(Lp(0), Lp(1), Lp(2))

                        ' Subtracting フーチング長 measures the depth from the front of the wall rather
                        ' than from the toe.
                        Lkfz(0) = Lp(2).x - Me(LEnum.enm寸法.eszフーチング長)

                        If Marume_Sw = 1 Then
                            hfk = Lkfz(0) * 100#
                            hfk = funMarume(hfk, 0.1, 0)
                        Else
                            ' Without funMarume the value is rounded half up to one decimal; for
                            ' example, 123.45 becomes Int(1235.0) / 10 = 123.5.
                            hfk = Int(Lkfz(0) * 100# * 10 + 0.5) / 10
                        End If

                        'かぶりの決定
                        If 扶壁鉄筋本数(no, 1) = 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                            ' Cover is chosen by the bar rows in use: row-0 bars only use かぶり(6),
                            ' rows 0 and 1 use かぶり(7), and any case with row-2 bars (even without
                            ' row 1) uses かぶり(9).
                            Gfk = mdl変数.LB.かぶり(6)
                        ElseIf 扶壁鉄筋本数(no, 1) > 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                            Gfk = mdl変数.LB.かぶり(7)
                        Else
                            Gfk = mdl変数.LB.かぶり(9)
                        End If

                        ' When FhkDsw is 1, the cover is divided by the cosine of the C扶壁背角 angle
                        ' and then passed through funMarume at step 0.1.
                        If FhkDsw = 1 Then
                            '扶壁カット有りの時
                            Gfk = Gfk / Math.Cos(Me(LEnum.enm寸法.eszC扶壁背角))
                            '前面と同一かぶりを検討扶壁に適用する場合、タンパー作業上の制約を受けるので、必要最小値を切り上げた値を優先的に採用する。
                            Gfk = funMarume(Gfk, 0.1, 0)
                        End If

                        dk1 = hfk - Gfk     'ねじりモーメント算出根拠となる有効高

                        ds = Me(LEnum.enm寸法.esz前壁厚) * 100#
                        ' sig is Q scaled by 100000, divided by 許容応力度(4)·100 and by the lever arm
                        ' dk1 − ds/2, so dk1 must exceed ds/2 or the result changes sign or
                        ' divides by zero.
                        sig = Q * 100000.0# / (許容応力度(4) * 100# * (dk1 - ds / 2))
                        If Marume_Sw = 1 Then
                            sig = funMarume(sig, 0.001, 0)
                        End If

                    Else
                        ' The angle in Lkfz(10) is passed straight to Math.Tan and Math.Cos, so it
                        ' is taken in radians, and ks(2) converts it to degrees.
                        If SW_Fk_d = 1 Then
                            Lkfz(10) = Me(LEnum.enm寸法.eszC扶壁背角)
                            '扶壁高(資料には背面を用いているので正面を用いることもできる)
                            If no = 0 Then
                                Lkfz(11) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚)
                            ElseIf no = 1 Then
                                Lkfz(11) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(0)
                            Else
                                Lkfz(11) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(1)
                            End If

                            ' The horizontal offset at the section is height·tan(angle) plus the
                            ' top length plus half the wall thickness.
                            Lkfz(12) = Lkfz(11) * Math.Tan(Lkfz(10)) + Me(LEnum.enm寸法.esz扶壁頂長) + Me(LEnum.enm寸法.esz前壁厚) * 0.5
                            If Marume_Sw = 1 Then
                                Lkfz(12) = funMarume(Lkfz(12), 0.001, 0)
                            End If

                            ' Lkfz(15) is the wall thickness measured across the slope, which is
                            ' thickness / cos(angle); ds is that value scaled by 100.
                            Lkfz(15) = Me(LEnum.enm寸法.esz前壁厚) / Math.Cos(Lkfz(10))
                            If Marume_Sw = 1 Then
                                Lkfz(15) = funMarume(Lkfz(15), 0.001, 0)
                            End If
                            ds = Lkfz(15) * 100#
                            If Marume_Sw = 1 Then
                                ds = funMarume(ds, 0.1, 0)
                            End If

                            ' hfk is the offset projected by cos(angle) plus half the sloped
                            ' thickness, scaled by 100; the non-funMarume rounding adds 0.501
                            ' rather than 0.5 before truncating to one decimal.
                            Lkfz(14) = (Lkfz(12) * Math.Cos(Lkfz(10)) + Lkfz(15) * 0.5) * 100#
                            If Marume_Sw = 1 Then
                                Lkfz(14) = funMarume(Lkfz(14), 0.1, 0)
                            Else
                                Lkfz(14) = Int(Lkfz(14) * 10 + 0.501) / 10
                            End If

                            hfk = Lkfz(14)

                            If 扶壁鉄筋本数(no, 1) = 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                                Gfk = mdl変数.LB.かぶり(6)
                            ElseIf 扶壁鉄筋本数(no, 1) > 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                                Gfk = mdl変数.LB.かぶり(7)
                            Else
                                Gfk = mdl変数.LB.かぶり(9)
                            End If

                            dk1 = hfk - Gfk
                            ks(1) = Lkfz(12) * 100#  '有効高さに注意
                            ks(2) = Lkfz(10) * 180 / Math.PI
                            ks(3) = Lkfz(15) * 100#
                            ks(4) = Gfk
                            sig = Q * 100000.0# / (許容応力度(4) * 100# * (dk1 - ds / 2))
                            If Marume_Sw = 1 Then
                                sig = funMarume(sig, 0.001, 0)
                            End If

                        Else
                            ' Unlike the SW_Fk_d = 1 route, this offset adds the full 前壁厚 rather
                            ' than half of it, and hfk is rebuilt afterwards from the rounded dk1.
                            Lkfz(10) = Me(LEnum.enm寸法.eszC扶壁背角)
                            If no = 0 Then
                                Lkfz(11) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚)
                            ElseIf no = 1 Then
                                Lkfz(11) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(0)
                            Else
                                Lkfz(11) = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me.検討扶壁(1)
                            End If
                            Lkfz(12) = Lkfz(11) * Math.Tan(Lkfz(10)) + Me(LEnum.enm寸法.esz前壁厚) + Me(LEnum.enm寸法.esz扶壁頂長)
                            If Marume_Sw = 1 Then
                                Lkfz(12) = funMarume(Lkfz(12), 0.001, 0)
                            End If
                            If Marume_Sw = 1 Then
                                Lkfz(14) = funMarume(Lkfz(12) * Math.Cos(Lkfz(10)), 0.001, 0) * 100#
                            Else
                                ' This rounds offset·cos(angle), scaled by 100, to one decimal
                                ' without going through funMarume.
                                Lkfz(14) = Int(Lkfz(12) * Math.Cos(Lkfz(10)) * 1000 + 0.5) / 10
                            End If

                            '----- かぶりの決定 ---->
                            If 扶壁鉄筋本数(no, 1) = 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                                Gfk = mdl変数.LB.かぶり(6)
                            ElseIf 扶壁鉄筋本数(no, 1) > 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                                Gfk = mdl変数.LB.かぶり(7)
                            Else
                                Gfk = mdl変数.LB.かぶり(9)
                            End If
                            '----- かぶりの決定 ----<

                            Lkfz(13) = Lkfz(14) - Gfk
                            Lkfz(15) = Me(LEnum.enm寸法.esz前壁厚) / Math.Cos(Lkfz(10))
                            ds = Lkfz(15) * 100#
                            If Marume_Sw = 1 Then
                                ds = funMarume(ds, 0.1, 0)
                            End If

                            ' In this route dk1 already has ds/2 taken off, and hfk = dk1 + Gfk
                            ' therefore stays consistent with the rounded dk1.
                            dk1 = Lkfz(13) - ds / 2
                            If Marume_Sw = 1 Then
                                dk1 = funMarume(dk1, 0.1, 0)
                            Else
                                dk1 = Int(dk1 * 10 + 0.5) / 10
                            End If

                            hfk = dk1 + Gfk
                            ks(1) = Lkfz(12) * 100#
                            ks(2) = Lkfz(14)
                            ks(3) = Lkfz(15) * 100#
                            ks(4) = Lkfz(13)
                            ' The lever arm here subtracts half of esz前壁厚2 (scaled by 100) from
                            ' this dk1 rather than using ds.
                            sig = Q * 100000.0# / (許容応力度(4) * 100# * (dk1 - Me(LEnum.enm寸法.esz前壁厚2) * 100# / 2))
                            If Marume_Sw = 1 Then
                                sig = funMarume(sig, 0.001, 0)
                            End If

                        End If

                    End If

                Else
                    ' For no 0 the multiplier is 0, so Lkfz(0) is simply 全奥行. For the others, 全奥行
                    ' is reduced by the wall slope (horizontal distance over the sloped height)
                    ' times Me.検討扶壁(0) or Me.検討扶壁(1).
                    If no = 0 Then
                        Lkfz(0) = Me(LEnum.enm寸法.esz全奥行) - Me(LEnum.enm寸法.esz前壁水平距離) / (Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz前壁鉛直部高)) * 0
                    ElseIf no = 1 Then
                        Lkfz(0) = Me(LEnum.enm寸法.esz全奥行) - Me(LEnum.enm寸法.esz前壁水平距離) / (Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz前壁鉛直部高)) * Me.検討扶壁(0)
                    Else
                        Lkfz(0) = Me(LEnum.enm寸法.esz全奥行) - Me(LEnum.enm寸法.esz前壁水平距離) / (Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz前壁鉛直部高)) * Me.検討扶壁(1)
                    End If

                    ' The length is projected by cos(atan(slope)). For example, with 全奥行 3, 前壁水平距離
                    ' 1.5 and a sloped height of 3, the slope is 0.5, cos is 0.8944, Lkfz(1) =
                    ' 2.683 and hfk = 268.3 for no 0.
                    Lkfz(1) = Lkfz(0) * Math.Cos(Math.Atan(Me(LEnum.enm寸法.esz前壁水平距離) / (Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz前壁鉛直部高))))

                    If Marume_Sw = 1 Then
                        hfk = funMarume(Lkfz(1) * 100#, 0.1, 0)
                    Else
                        hfk = Int(Lkfz(1) * 100# * 10 + 0.5) / 10

                    End If

                    'かぶりの決定
                    If 扶壁鉄筋本数(no, 1) = 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                        Gfk = mdl変数.LB.かぶり(6)
                    ElseIf 扶壁鉄筋本数(no, 1) > 0 And 扶壁鉄筋本数(no, 2) = 0 Then
                        Gfk = mdl変数.LB.かぶり(7)
                    Else
                        Gfk = mdl変数.LB.かぶり(9)
                    End If

                    dk1 = hfk - Gfk

                    ds = Me(LEnum.enm寸法.esz前壁厚) * 100#

                    sig = Q * 100000.0# / (許容応力度(4) * 100# * (dk1 - ds / 2))

                    If Marume_Sw = 1 Then
                        sig = funMarume(sig, 0.001, 0)
                    End If

                End If
                ' Each term is π(D/10)²/4 times the bar count of its row; for example, five bars
                ' of diameter 19 give 0.9025·π·5 ≈ 14.18.
                Aj0 = (FhkD(1) / 20) ^ 2 * Math.PI * 扶壁鉄筋本数(no, 0) + (FhkD(2) / 20) ^ 2 * Math.PI * 扶壁鉄筋本数(no, 1) + (FhkD(3) / 20) ^ 2 * Math.PI * 扶壁鉄筋本数(no, 2)
                If Marume_Sw = 1 Then
                    Aj0 = funMarume(Aj0, 0.01, 0)
                End If

                If 形状種類 <> 2 Then
                    ' tau0 and Lfk are the buttress height and length; they are returned directly
                    ' and also set the slope factor for Aj.
                    tau0 = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz底版厚) - Me(LEnum.enm寸法.esz扶壁背高)    '扶壁高
                    Lfk = Me(LEnum.enm寸法.esz全奥行) - Me(LEnum.enm寸法.eszフーチング長) - Me(LEnum.enm寸法.esz前壁厚) - Me(LEnum.enm寸法.esz扶壁頂長)    '扶壁長
                Else
                    tau0 = Me(LEnum.enm寸法.esz全高さ) - Me(LEnum.enm寸法.esz前壁鉛直部高)    '扶壁高
                    Lfk = Me(LEnum.enm寸法.esz前壁水平距離)    '扶壁長
                End If

                If 形状種類 <> 2 And 設計基準仕様 = 0 Then
                    ' Aj0 is scaled by height / √(height² + length²); for example, tau0 3 and Lfk
                    ' 4 give a factor of 0.6.
                    Aj = Aj0 * tau0 / Math.Sqrt(tau0 ^ 2 + Lfk ^ 2)
                    'せん断力を受ける有効面積
                Else
                    'アストン三角形形状でもＨ19基準の場合は有効面積が異なる
                    Aj = Aj0
                End If

                If Marume_Sw = 1 Then
                    Aj = funMarume(Aj, 0.01, 0)
                End If

                ' Each bar's perimeter π·D/10 goes through funMarume at step 1 before it is
                ' multiplied by its row's count, so Lf is the total perimeter of all three rows.
                Lf = funMarume((FhkD(1) / 10) * Math.PI, 1, 0) * 扶壁鉄筋本数(no, 0) + _
                     funMarume((FhkD(2) / 10) * Math.PI, 1, 0) * 扶壁鉄筋本数(no, 1) + _
                     funMarume((FhkD(3) / 10) * Math.PI, 1, 0) * 扶壁鉄筋本数(no, 2)
                If Marume_Sw = 1 Then
                    Lf = funMarume(Lf, 0.01, 0)
                End If

                ' A zero denominator (no width and no bars) gives kイf = 0, which then takes the
                ' kイf < ds branch.
                If Math.Abs(2 * (Af * ds + 15 * Aj)) < 0.0000001 Then
                    kイf = 0
                Else
                    ' kイf is the neutral-axis depth from the width Af, the depth ds, Aj and dk1;
                    ' comparing it with ds chooses the formula set below.
                    kイf = (Af * ds ^ 2 + 30 * Aj * dk1) / (2 * (Af * ds + 15 * Aj))
                End If
                If Marume_Sw = 1 Then
                    kイf = funMarume(kイf, 0.01, 0)
                End If

                'Gfk, dk1, ffk, kイfk, sig_t, kif, sig_c, taucは３．扶壁に示された式に相当

                If kイf < ds Then      '単鉄筋として計算 
                    If dk1 * Af = 0 Then
                        p = 0
                    Else
                        p = Aj / (dk1 * Af)
                    End If
                    If Marume_Sw = 1 Then
                        p = funMarume(p, 0.00001, 0)
                    End If

                    ' np comes from √(2np + (np)²) − np, with n = dk. For example, p = 0.005 gives
                    ' dk·p = 0.075 and np ≈ 0.3195, so Je ≈ 0.8935.
                    np = Math.Sqrt(2 * dk * p + (dk * p) ^ 2) - (dk * p)
                    If Marume_Sw = 1 Then
                        np = funMarume(np, 0.00001, 0)
                    End If

                    Je = 1 - np / 3
                    If Marume_Sw = 1 Then
                        Je = funMarume(Je, 0.00001, 0)
                    End If

                    If Aj * Je * dk1 = 0 Then
                        sig_t = 0
                    Else
                        ' Each stress below has its own zero-denominator check and returns 0
                        ' instead of dividing by zero; the factors of 10 and 100 rescale Q, areas
                        ' and depths into the stress units.
                        sig_t = Q * 1000000.0# / (Aj * 100 * Je * dk1 * 10)
                    End If

                    If Marume_Sw = 1 Then
                        sig_t = funMarume(sig_t, 0.1, 0)
                    End If

                    If np * Je * Af * dk1 ^ 2 = 0 Then
                        sig_c = 0
                    Else
                        ' The concrete stress uses the width Af and the squared effective depth,
                        ' with the 2 coming from the compression-zone formula for this branch.
                        sig_c = Q * 1000000.0# * 2.0# / (np * Je * Af * 10 * (dk1 * 10) ^ 2)
                    End If
                    If Marume_Sw = 1 Then
                        sig_c = funMarume(sig_c, 0.1, 0)
                    End If

                    If b1 * Je * dk1 = 0 Then
                        tauc = 0
                    Else
                        ' tauc divides the shear Q1 by the buttress thickness b1 times the lever
                        ' arm Je·dk1.
                        tauc = Q1 * 1000.0# / (b1 * 10 * Je * dk1 * 10)
                    End If
                    If Marume_Sw = 1 Then
                        tauc = funMarume(tauc, 0.01, 0)
                    End If

                    If Lf * Je * dk1 = 0 Then
                        taus = 0
                    Else
                        ' taus uses the total bar perimeter Lf in place of the thickness, so it is
                        ' 0 when no bars are counted.
                        taus = Q1 * 1000.0# / (Lf * 10 * Je * dk1 * 10)
                    End If
                    If Marume_Sw = 1 Then
                        taus = funMarume(taus, 0.01, 0)
                    End If

                Else
                    If dk1 * Af = 0 Then
                        p = 0
                    Else
                        p = Aj / (dk1 * Af)
                    End If
                    If Marume_Sw = 1 Then
                        p = funMarume(p, 0.00001, 0)
                    End If

                    ' In this branch np and Je both depend on the ratio ds/dk1, so dk1 must be
                    ' nonzero here, because these two lines have no zero check.
                    np = (dk * p + 0.5 * (ds / dk1) ^ 2) / (dk * p + ds / dk1)
                    If Marume_Sw = 1 Then
                        np = funMarume(np, 0.00001, 0)
                    End If

                    Je = 1 - (1 / 3) * (ds / dk1) * (3 * np - 2 * (ds / dk1)) / (2 * np - ds / dk1)
                    If Marume_Sw = 1 Then
                        Je = funMarume(Je, 0.00001, 0)

                    End If

                    If Aj * Je * dk1 = 0 Then
                        sig_t = 0
                    Else
                        sig_t = Q * 1000000.0# / (Aj * 100 * Je * dk1 * 10)
                    End If

                    If Marume_Sw = 1 Then
                        sig_t = funMarume(sig_t, 0.1, 0)
                    End If

                    If 1 - np = 0 Then
                        sig_c = 0
                    Else
                        ' sig_c is derived from sig_t through np and dk rather than from Q
                        ' directly, and the guard covers only np = 1.
                        sig_c = np * sig_t / dk / (1 - np)
                    End If

                    If Marume_Sw = 1 Then
                        sig_c = funMarume(sig_c, 0.1, 0)
                    End If

                    If b1 * 10 * Je * dk1 * 10 = 0 Then
                        tauc = 0
                    Else
                        tauc = Q1 * 1000.0# / (b1 * 10 * Je * dk1 * 10)
                    End If
                    If Marume_Sw = 1 Then
                        tauc = funMarume(tauc, 0.01, 0)
                    End If

                    If Lf * Je * dk1 = 0 Then
                        taus = 0
                    Else
                        taus = Q1 * 1000.0# / (Lf * 10 * Je * dk1 * 10)
                    End If
                    If Marume_Sw = 1 Then
                        taus = funMarume(taus, 0.01, 0)
                    End If

                End If

                ' ekcσs, ekcσc, ekcτc and ekcτ0 return absolute values, and every other item
                ' returns the raw figure.
                Select Case item
                    Case mdltypedef.enm検討扶壁.ekc長さ : Return Lkf
                    Case mdltypedef.enm検討扶壁.ekcモーメント : Return Q
                    Case mdltypedef.enm検討扶壁.ekcせん断力 : Return Q1
                    Case mdltypedef.enm検討扶壁.ekc鉄筋量 : Return sig
                    Case mdltypedef.enm検討扶壁.ekc断面積1 : Return Aj0
                    Case mdltypedef.enm検討扶壁.ekc扶壁高 : Return tau0
                    Case mdltypedef.enm検討扶壁.ekc扶壁長 : Return Lfk
                    Case mdltypedef.enm検討扶壁.ekc中立軸位置 : Return kイf
                    Case mdltypedef.enm検討扶壁.ekc単位巾 : Return Af
                    Case mdltypedef.enm検討扶壁.ekc版厚 : Return hfk
                    Case mdltypedef.enm検討扶壁.ekcかぶり : Return Gfk
                    Case mdltypedef.enm検討扶壁.ekc有効高 : Return dk1
                    Case mdltypedef.enm検討扶壁.ekc断面積 : Return Aj
                    Case mdltypedef.enm検討扶壁.ekc鉄筋比 : Return p
                    Case mdltypedef.enm検討扶壁.ekc中立軸比 : Return np
                    Case mdltypedef.enm検討扶壁.ekcj : Return Je
                    Case mdltypedef.enm検討扶壁.ekcσs : Return Math.Abs(sig_t)
                    Case mdltypedef.enm検討扶壁.ekcσc : Return Math.Abs(sig_c)
                    Case mdltypedef.enm検討扶壁.ekcτc : Return Math.Abs(tauc)
                    Case mdltypedef.enm検討扶壁.ekc周長 : Return Lf
                    Case mdltypedef.enm検討扶壁.ekcτ0 : Return Math.Abs(taus)
                    Case mdltypedef.enm検討扶壁.ekc有効高1 : Return ks(1)
                    Case mdltypedef.enm検討扶壁.ekc有効高2 : Return ks(2)
                    Case mdltypedef.enm検討扶壁.ekc有効高3 : Return ks(3)
                    Case mdltypedef.enm検討扶壁.ekc有効高4 : Return ks(4)


                    Case mdltypedef.enm検討扶壁.ekcBe0 : Return LBe(0)
                    Case mdltypedef.enm検討扶壁.ekcBe1 : Return LBe(1)
                    Case mdltypedef.enm検討扶壁.ekcBe2 : Return LBe(2)
                    Case mdltypedef.enm検討扶壁.ekcBe3 : Return LBe(3)
                    Case mdltypedef.enm検討扶壁.ekcBe4 : Return LBe(4)
                    Case mdltypedef.enm検討扶壁.ekcBe5 : Return LBe(5)

                    ' An unknown item shows a message box and then reaches Stop without returning
                    ' a value.
                    Case Else
                        MsgBox("検討扶壁番号が異常です", , "Property comp検討扶壁() Error")
                        Stop
                End Select

            End Get
        End Property

        ''' <summary>
        ''' no 0 takes the load from the front-wall results and any other no takes it from the
        ''' base-slab results; the load times a width gives the pull-out force, which is then
        ''' checked against 許容応力度(4).
        ''' </summary>
        Public ReadOnly Property comp検討抜出(ByVal no As Integer, ByVal item As mdltypedef.enm検討抜出) As Double
            Get
                Dim e_Risi(20) As Double

                Dim FhukD(2) As Double    '鉄筋径種別

                Dim Wp As Double          '単位幅ピッチ
                Dim sig As Double
                Dim Q As Double
                Dim sig_s As Double    '抜出力
                Dim Af As Double       '必要鉄筋量
                Dim c_Nu As Integer       '単位幅内本数
                Dim As_Renamed As Double          '鉄筋量
                Dim d_Renamed As Double          '鉄筋応力度

                '最大分布荷重の決定
                Q = 0
                ' Q keeps the largest absolute front-wall load over rows 0 to 3, divided by
                ' cos(前壁傾斜角2) only when 形状種類 is 2; IIf evaluates both branches, so the cosine is
                ' computed either way.
                If no = 0 Then
                    For r As Integer = 0 To 3
                        If Q < Math.Abs(Me.comp検討前壁(r, mdltypedef.enm検討前壁.ekf荷重)) / IIf(形状種類 <> 2, 1.0#, Math.Cos(Me.寸法2(LEnum.enm寸法2.est前壁傾斜角2))) Then
                            If 形状種類 <> 2 Then
                                Q = Math.Abs(Me.comp検討前壁(r, mdltypedef.enm検討前壁.ekf荷重))
                            Else
                                Q = Math.Abs(Me.comp検討前壁(r, mdltypedef.enm検討前壁.ekf荷重)) / Math.Cos(Me.寸法2(LEnum.enm寸法2.est前壁傾斜角2))
                            End If
                        End If
                    Next
                Else

                    ' Row 2 is skipped when 検討底版 is 0. Q starts at 0 and only a smaller value
                    ' replaces it, so Q keeps the most negative slab load, and it stays 0 if every
                    ' row is zero or positive.
                    For r As Integer = 1 To 3
                        '囲い型片持ちスラブで引き抜き応力が顕著に有利になるため
                        If 検討底版 <> 0 Or Not (r = 2) Then
                            If Q > Me.comp検討底版(r, mdltypedef.enm検討前壁.ekf荷重) Then
                                Q = Me.comp検討底版(r, mdltypedef.enm検討前壁.ekf荷重)
                            End If
                        End If
                    Next
                    ' The sign is dropped only after the minimum has been found.
                    Q = Math.Abs(Q)

                End If

                ' When NFhk is nonzero, half of the full width is used as the acting width.
                If mdl変数.LB.NFhk <> 0 Then
                    Wp = Me(LEnum.enm寸法.esz全巾) * 0.5
                Else
                    Wp = Me(LEnum.enm寸法.esz全巾)
                End If

                sig_s = Q * Wp
                If Marume_Sw = 1 Then
                    sig_s = funMarume(sig_s, 0.001, 0)
                End If

                sig = 許容応力度(4)

                ' The required steel area is force / allowable stress, scaled by 10.
                Af = sig_s / sig * 10
                If Marume_Sw = 1 Then
                    Af = funMarume(Af, 0.01, 0)
                End If

                FhukD(1) = mdlTypedef1.鉄筋径(抜出鉄筋種別(no, 0), LEnum.eti鉄筋Info.実径)
                ' Row 1 falls back to the row-0 diameter when its type is 0 or less, although only
                ' FhukD(1) enters the steel area below.
                FhukD(2) = IIf(抜出鉄筋種別(no, 1) > 0, mdlTypedef1.鉄筋径(抜出鉄筋種別(no, 1), LEnum.eti鉄筋Info.実径), FhukD(1))

                If 抜出鉄筋ピッチ(no) = 0 Then
                    c_Nu = 0
                Else
                    ' c_Nu counts bars in 1000 of pitch, with two lines. For example, pitch 250
                    ' gives 4·2 = 8, while pitch 300 gives 6.67, which becomes 7 when stored in
                    ' the Integer; a pitch of 0 gives no bars.
                    c_Nu = 1000 / 抜出鉄筋ピッチ(no) * 2    '2列
                End If

                ' The area uses only the row-0 diameter for all c_Nu bars.
                As_Renamed = (FhukD(1) / 20) ^ 2 * Math.PI * c_Nu    'Ｘ１列として計算
                If Marume_Sw = 1 Then
                    As_Renamed = funMarume(As_Renamed, 0.01, 0)
                End If

                ' With no bars the stress is reported as 0 rather than dividing by zero.
                If As_Renamed = 0 Then      ' 鉄筋量がない場合
                    d_Renamed = 0
                Else
                    d_Renamed = sig_s / As_Renamed * 10
                End If
                If Marume_Sw = 1 Then
                    d_Renamed = funMarume(d_Renamed, 0.1, 0)
                End If

                ' ekc列数 always returns the fixed 2 used in the c_Nu count.
                Select Case item
                    Case mdltypedef.enm検討抜出.enk作用力 : Return Q            '最大分布荷重の決定結果
                    Case mdltypedef.enm検討抜出.enk作用巾 : Return Wp        '単位幅
                    Case mdltypedef.enm検討抜出.enk抜出力 : Return sig_s        '抜出力
                    Case mdltypedef.enm検討抜出.enk許容応力度 : Return sig
                    Case mdltypedef.enm検討抜出.enk必要鉄筋量 : Return Af
                    Case mdltypedef.enm検討抜出.enk列数 : Return 2
                    Case mdltypedef.enm検討抜出.enk本数 : Return c_Nu
                    Case mdltypedef.enm検討抜出.enk鉄筋量 : Return As_Renamed
                    Case mdltypedef.enm検討抜出.enk鉄筋応力度 : Return d_Renamed
                    Case Else
                        MsgBox("検討抜出番号が異常です", , "Property comp検討抜出() Error")
                        Stop
                End Select
            End Get
        End Property

#End Region


    End Structure

End Module
