' Holds load and geometry data for a slab structure and computes, for a position PosX along the
' slab, the ground reaction, uplift, slab load and their net value, plus elevation extents.
' 底版合成荷重2007 combines 地盤反力, 底版上載荷重2007 and uplift. 底版上載荷重2007 writes its partial results into the
' shared mdlGen_CalB.Kjb arrays and reads settings from the global mdl変数.LB instance as well as
' from Me. SI_Conv rescales stored values in place. The value 1.0E-10 marks an unset entry, and
' the conversion and the elevation checks skip it.
Partial Module mdl構造体LB
    Partial Structure LB_Para
        Public 設計手法 As Integer
        Public 検討パターン As Integer
        ' 形状種類 2 = 前壁傾斜
        Public Enum enm形状
            ek形状_傾斜型 = 2
        End Enum
        Public 揚圧力考慮 As Boolean
        Public DsSw As Integer
        Public 潮位() As Double
        Public 許容応力度() As Double
        Public 上載荷重() As Double
        Public 単重() As Double
        Public けん引力 As Double
        Public けん引位置 As Double
        Public 形状種類 As Integer
        Public 土圧荷重変化点数() As Integer
        Public mvar荷重土圧(,) As PP_Para
        Public mvar荷重残留水圧(,) As PP_Para
        Public mvar荷重引波圧() As PP_Para
        ''' <summary>
        ''' Entries 0 and 1 are intensities at x = 0 and at the far end; 地盤反力 reads entry 2 as the x
        ''' where the reaction ends when entry 1 is at most 1.0E-10.
        ''' </summary>
        Public mvar荷重地盤反力() As struct荷重
        Public mvar荷重揚圧力強度 As Double
        Public DsLv As Double
        Public 設計基準仕様 As Integer
        Public 検討底版 As Integer

        ''' <summary>
        ''' Uplift at PosX falls linearly from the stored strength at the start distance to zero at
        ''' the full depth, and is zero outside that span. For example, start 2, depth 6, strength
        ''' 10 and PosX 4 give 10 × 2 / 4 = 5.
        ''' </summary>
        Public Function 揚圧力G(PosX As Double) As Double
            Dim ret As Double
            If PosX < 荷重揚圧力G(LEnum.eap揚圧力.eap距離) Or PosX > Me(LEnum.enm寸法.esz全奥行) Then
                ret = 0.0
            Else
                ' If the start distance equals the full depth, wB is zero and the span has no
                ' width, so the value is zero.
                Dim wB As Double = Me(LEnum.enm寸法.esz全奥行) - 荷重揚圧力G(LEnum.eap揚圧力.eap距離)
                Dim wD As Double = Me(LEnum.enm寸法.esz全奥行) - PosX
                If wB = 0.0 Then
                    ret = 0.0
                Else
                    ret = 荷重揚圧力G(LEnum.eap揚圧力.eap強度) * wD / wB
                End If
            End If
            ' When Marume_Sw is 1 the result goes through Marume.funMarume with step 0.001, as in
            ' the other load methods.
            If Marume_Sw = 1 Then
                ret = Marume.funMarume(ret, 0.001, 0)
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Ground reaction at PosX for one load case, read off the line from (0, entry 0) to
        ''' (pt(1).x, entry 1); only pt(0) to pt(2) of the eleven points are used.
        ''' </summary>
        Public Function 地盤反力(PosX As Double, item As LEnum.enm荷重) As Double
            Dim ret As Double
            Dim pt(10) As CPoint
            For ii As Integer = 0 To pt.Length - 1
                pt(ii) = New CPoint()
            Next
            pt(0).x = 0.0
            Select Case item
                Case LEnum.enm荷重.ekj常時
                    pt(0).y = mvar荷重地盤反力(0).常時
                    pt(1).y = mvar荷重地盤反力(1).常時
                    ' A zero entry 1 means a triangular distribution that ends at entry 2;
                    ' otherwise the line runs to the full depth. For example, entries 100, 0 and 3
                    ' give a line from 100 at x = 0 down to 0 at x = 3.
                    pt(1).x = CDbl(IIf(mvar荷重地盤反力(1).常時 <= 1.0E-10, mvar荷重地盤反力(2).常時, Me(LEnum.enm寸法.esz全奥行)))
                Case LEnum.enm荷重.ekj地震時
                    pt(0).y = mvar荷重地盤反力(0).地震時
                    pt(1).y = mvar荷重地盤反力(1).地震時
                    pt(1).x = CDbl(IIf(mvar荷重地盤反力(1).地震時 <= 1.0E-10, mvar荷重地盤反力(2).地震時, Me(LEnum.enm寸法.esz全奥行)))
                Case LEnum.enm荷重.ekj引波時
                    pt(0).y = mvar荷重地盤反力(0).引波時
                    pt(1).y = mvar荷重地盤反力(1).引波時
                    pt(1).x = CDbl(IIf(mvar荷重地盤反力(1).引波時 <= 1.0E-10, mvar荷重地盤反力(2).引波時, Me(LEnum.enm寸法.esz全奥行)))
            End Select
            ' Positions past the end of the line return zero rather than an extrapolated value.
            If pt(1).x < PosX Then
                ret = 0.0
            Else
                pt(2).x = PosX
                Math01.直線補間(pt(0), pt(1), pt(2))
                ret = pt(2).y
            End If
            If Marume_Sw = 1 Then
                ret = Marume.funMarume(ret, 0.001, 0)
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Load on slab NP at PosX, summed from the negated surcharge, the negated Cal_TeiJ result
        ''' and the per-layer CalUraTuti loads; the total is left in Kjb.D3(NP, hh) and the layer
        ''' parts in D4, D4H and D4T, where other code reads them.
        ''' </summary>
        Public Function 底版上載荷重2007(NP As Integer, PosX As Double, item As LEnum.enm荷重) As Double
            Dim ret As Double
            Dim hh As Integer
            ' Load cases numbered up to 16 store into column 0 of D3, higher ones into column 1.
            If item <= 16 Then
                hh = 0
            Else
                hh = 1
            End If
            ' Clears the three layer slots for NP first, so slots for layers the loop below does
            ' not reach stay zero in the sum.
            For ii As Integer = 0 To 2
                mdlGen_CalB.Kjb.D4(NP, ii) = 0.0
                For jj As Integer = 0 To 1
                    mdlGen_CalB.Kjb.D4H(NP, ii, jj) = 0.0
                    mdlGen_CalB.Kjb.D4T(NP, ii, jj) = 0.0
                Next
            Next
            Dim wUe As Double, wTei As Double, wDum As Double
            wTei = -mdlGen_CalB.Cal_TeiJ(wDum)
            ' Surcharge applies only when 設計手法 is 0. Pattern 2 picks the 引波時 value for that case,
            ' other patterns pick the 地震時 value for that case, and every other case uses the 常時
            ' value.
            If mdl変数.LB.設計手法 = 0 Then
                If mdl変数.LB.検討パターン = 2 Then
                    wUe = CDbl(-IIf(item = LEnum.enm荷重.ekj引波時, 上載荷重(LEnum.enm荷重.ekj引波時), 上載荷重(LEnum.enm荷重.ekj常時)))
                Else
                    wUe = CDbl(-IIf(item = LEnum.enm荷重.ekj地震時, 上載荷重(LEnum.enm荷重.ekj地震時), 上載荷重(LEnum.enm荷重.ekj常時)))
                End If
            Else
                wUe = 0.0
            End If
            Dim wH1 As Double, wT1 As Double, wP1 As Double, wH0 As Double, wT0 As Double, wP0 As Double, wSum As Double, wLv As Double
            ' Layer 0 starts at the ground surface at PosX, or at the 盛土高 level when 形状種類 is 2;
            ' layer 1 uses boundary 1 and later layers boundary 2.
            For ii As Integer = 0 To mdlGen_CalB.CountDosou() - 1
                If ii = 0 Then
                    If 形状種類 <> 2 Then
                        wLv = mdl変数.LB.地表面高さ(PosX)
                    Else
                        wLv = mdl変数.LB.形状標高(LEnum.enm標高.ehk盛土高)
                    End If
                ElseIf ii = 1 Then
                    wLv = mdl変数.LB.形状標高(LEnum.enm標高.ehk裏込土境界線1)
                Else
                    wLv = mdl変数.LB.形状標高(LEnum.enm標高.ehk裏込土境界線2)
                End If
                wH1 = 0.0
                wT1 = 0.0
                wH0 = 0.0
                wT0 = 0.0
                ' With 形状種類 2, slab 0 carries no backfill load, so both parts and their H and T
                ' outputs stay zero.
                If 形状種類 = 2 And NP = 0 Then
                    wP1 = 0.0
                    wP0 = 0.0
                Else
                    ' The flag-1 part is computed for the top layer only when its level is above
                    ' zero; lower layers always compute it.
                    If wLv > 0.0 Or ii <> 0 Then
                        wP1 = mdlGen_CalB.CalUraTuti(wLv, mdl変数.LB.潮位(2), ii + 1, 1, wH1, wT1)
                    Else
                        wP1 = 0.0
                    End If
                    wP0 = mdlGen_CalB.CalUraTuti(wLv, mdl変数.LB.潮位(2), ii + 1, 0, wH0, wT0)
                End If
                wSum = wP1 + wP0
                mdlGen_CalB.Kjb.D4H(NP, ii, 1) = wH1
                mdlGen_CalB.Kjb.D4T(NP, ii, 1) = wT1
                mdlGen_CalB.Kjb.D4H(NP, ii, 0) = wH0
                mdlGen_CalB.Kjb.D4T(NP, ii, 0) = wT0
                mdlGen_CalB.Kjb.D4(NP, ii) = wSum
            Next
            ' Only the first three layer slots are summed.
            mdlGen_CalB.Kjb.D1(NP) = mdlGen_CalB.Kjb.D4(NP, 0) + mdlGen_CalB.Kjb.D4(NP, 1) + mdlGen_CalB.Kjb.D4(NP, 2)
            mdlGen_CalB.Kjb.D3(NP, hh) = wUe + wTei + mdlGen_CalB.Kjb.D1(NP)
            ' For 形状種類 2 with 検討底版 1, slab 1 takes the mean of the Cal_TeiJ term and the full
            ' total. For example, wTei −10 and total −30 give −20.
            If mdl変数.LB.形状種類 = 2 And NP = 1 And mdl変数.LB.検討底版 = 1 Then
                mdlGen_CalB.Kjb.D3(NP, hh) = (wTei + mdlGen_CalB.Kjb.D3(NP, hh)) / 2.0
            End If
            ' Slab 3 is not computed directly. Its value lies on the line between slab 0 at
            ' comp底版位置(1) and slab 検討底版 + 1 at comp底版位置(3), evaluated at PosX. The two nested
            ' calls rewrite Kjb for those slabs.
            If NP = 3 Then
                Dim wPt(2) As CPoint
                For kk As Integer = 0 To wPt.Length - 1
                    wPt(kk) = New CPoint()
                Next
                wPt(0).x = mdl変数.LB.comp底版位置(1)
                wPt(0).y = mdl変数.LB.底版上載荷重2007(0, wPt(0).x, item)
                wPt(1).x = mdl変数.LB.comp底版位置(3)
                wPt(1).y = mdl変数.LB.底版上載荷重2007(mdl変数.LB.検討底版 + 1, wPt(1).x, item)
                wPt(2).x = PosX
                Math01.直線補間(wPt(0), wPt(1), wPt(2))
                mdlGen_CalB.Kjb.D3(NP, hh) = wPt(2).y
            End If
            If Marume_Sw = 1 Then
                mdlGen_CalB.Kjb.D3(NP, hh) = Marume.funMarume(mdlGen_CalB.Kjb.D3(NP, hh), 0.001, 0)
            End If
            ret = mdlGen_CalB.Kjb.D3(NP, hh)
            Return ret
        End Function

        ''' <summary>
        ''' Highest elevation over 据付高 plus the full height, the four 検討前壁 levels, the case's earth
        ''' pressure change points, the 堆砂 level and either the tide or the traction position;
        ''' values equal to 1.0E-10 are left out.
        ''' </summary>
        Function 標高Max(Optional item As LEnum.enm荷重 = LEnum.enm荷重.ekj常時, Optional 範囲Sw As Integer = 0) As Double
            Dim maxH As Double, wH As Double
            '基礎スラブ
            maxH = 据付高() + Me(LEnum.enm寸法.esz全高さ)
            '直壁
            For ii As Integer = 0 To 3
                wH = 据付高() + Me(LEnum.enm寸法.esz底版厚) + 検討前壁(ii)
                maxH = IIf(maxH < wH, wH, maxH)
            Next
            'TでもTSでも概ねOK
            If item = LEnum.enm荷重.ekj常時 Then
                ' The normal case reads change point count 0, 地震時 count 1 and 引波時 count 2.
                For ii As Integer = 0 To 土圧荷重変化点数(0) - 1
                    wH = 土圧標高(ii, LEnum.enm荷重.ekj常時)
                    maxH = IIf(maxH < wH, wH, maxH)
                Next
            Else
                For ii As Integer = 0 To 土圧荷重変化点数(If(item = LEnum.enm荷重.ekj地震時, 1, 2)) - 1
                    wH = 土圧標高(ii, item)
                    maxH = IIf(maxH < wH, wH, maxH)
                Next
            End If
            '堆砂
            If DsSw = 1 AndAlso DsLv <> 1.0E-10 Then
                maxH = IIf(maxH < DsLv, DsLv, maxH)
            End If
            '潮位か引張力位置
            If 範囲Sw = 0 Then
                If 潮位(2) <> 1.0E-10 Then
                    maxH = IIf(maxH < 潮位(2), 潮位(2), maxH)
                End If
            Else
                If けん引位置 <> 1.0E-10 Then
                    maxH = IIf(maxH < けん引位置, けん引位置, maxH)
                End If
            End If
            Return maxH
        End Function

        ''' <summary>
        ''' Lowest elevation over 据付高, the four 検討前壁 levels and the case's earth pressure levels; no
        ''' water or 堆砂 level is considered.
        ''' </summary>
        Function 標高Min(Optional item As LEnum.enm荷重 = LEnum.enm荷重.ekj常時) As Double
            Dim minH As Double, wH As Double
            '基礎スラブ
            minH = 据付高()
            '直壁
            For ii As Integer = 0 To 3
                wH = 据付高() + Me(LEnum.enm寸法.esz底版厚) + 検討前壁(ii)
                minH = IIf(minH > wH, wH, minH)
            Next
            'TS時確認
            If item = LEnum.enm荷重.ekj常時 Then
                ' The bound 土圧荷重層数 is inclusive, so a count of n visits n + 1 levels, whereas
                ' 標高Max loops over change point counts exclusively.
                For ii As Integer = 0 To CInt(土圧荷重層数(0))
                    wH = 土圧標高(ii, LEnum.enm荷重.ekj常時)
                    minH = IIf(minH > wH, wH, minH)
                Next
            Else
                For ii As Integer = 0 To CInt(土圧荷重層数(If(item = LEnum.enm荷重.ekj地震時, 1, 2)))
                    wH = 土圧標高(ii, item)
                    minH = IIf(minH > wH, wH, minH)
                Next
            End If
            Return minH
        End Function

        ''' <summary>
        ''' Net slab pressure at PosX is the ground reaction minus the absolute load from
        ''' 底版上載荷重2007, minus uplift only for pattern 2 with 揚圧力考慮 set in the 引波時 case. For example,
        ''' reaction 120, load −80 and uplift 10 give 30.
        ''' </summary>
        Public Function 底版合成荷重2007(NP As Integer, PosX As Double, item As LEnum.enm荷重) As Double
            Dim ret As Double
            If 検討パターン = 2 And 揚圧力考慮 And item = LEnum.enm荷重.ekj引波時 Then
                ret = 地盤反力(PosX, item) - Math.Abs(底版上載荷重2007(NP, PosX, item)) - 揚圧力(PosX)
            Else
                ret = 地盤反力(PosX, item) - Math.Abs(底版上載荷重2007(NP, PosX, item))
            End If
            If Marume_Sw = 1 Then
                ret = Marume.funMarume(ret, 0.001, 0)
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Compares the first ground reaction entry of 常時 with that of the pattern's other case (1:
        ''' 地震時, 2: 引波時); ties and other patterns return 常時.
        ''' </summary>
        Public Function 荷重地盤max() As Double
            Dim ret As Double
            If 検討パターン = 1 Then
                If mvar荷重地盤反力(0).地震時 > mvar荷重地盤反力(0).常時 Then
                    ret = mvar荷重地盤反力(0).地震時
                Else
                    ret = mvar荷重地盤反力(0).常時
                End If
            ElseIf 検討パターン = 2 Then
                If mvar荷重地盤反力(0).引波時 > mvar荷重地盤反力(0).常時 Then
                    ret = mvar荷重地盤反力(0).引波時
                Else
                    ret = mvar荷重地盤反力(0).常時
                End If
            Else
                ret = mvar荷重地盤反力(0).常時
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Converts stored inputs in place by multiplying by gravity, with allowable stresses
        ''' divided by 100 and multiplied by 9.8. A second call would scale everything again, so it
        ''' runs once per loaded data set.
        ''' </summary>
        Public Sub SI_Conv()
            ' 設計基準仕様 0 uses 9.81 or 9.8 with coarser rounding steps; any other value uses 9.80665
            ' for most entries, with steps of 0.001.
            If 設計基準仕様 = 0 Then
                単重(0) = Marume.funMarume(単重(0) * 9.81, 0.1, 0)
                単重(1) = Marume.funMarume(単重(1) * 9.81, 0.1, 0)
                単重(2) = Marume.funMarume(単重(2) * 9.81, 0.1, 0)
                単重(3) = Marume.funMarume(単重(3) * 9.8, 1.0, 0)
                単重(4) = Marume.funMarume(単重(4) * 9.8, 1.0, 0)
            Else
                単重(0) = Marume.funMarume(単重(0) * 9.80665, 0.001, 0)
                単重(1) = Marume.funMarume(単重(1) * 9.80665, 0.001, 0)
                単重(2) = Marume.funMarume(単重(2) * 9.81, 0.1, 0)
                単重(3) = Marume.funMarume(単重(3) * 9.80665, 0.001, 0)
                単重(4) = Marume.funMarume(単重(4) * 9.80665, 0.001, 0)
            End If
            けん引力 = Marume.funMarume(けん引力 * 9.80665, 0.001, 0)
            If 設計基準仕様 = 0 Then
                許容応力度(0) = Marume.funMarume(許容応力度(0) / 100.0 * 9.8, 1.0, 0)
                許容応力度(1) = Marume.funMarume(許容応力度(1) / 100.0 * 9.8, 1.0, 0)
                許容応力度(2) = Marume.funMarume(許容応力度(2) / 100.0 * 9.8, 0.1, 0)
                許容応力度(3) = Marume.funMarume(許容応力度(3) / 100.0 * 9.8, 0.1, 0)
            Else
                許容応力度(0) = Marume.funMarume(許容応力度(0) / 100.0 * 9.8, 0.1, 0)
                許容応力度(1) = Marume.funMarume(許容応力度(1) / 100.0 * 9.8, 0.1, 0)
                許容応力度(2) = Marume.funMarume(許容応力度(2) / 100.0 * 9.8, 0.01, 0)
                許容応力度(3) = Marume.funMarume(許容応力度(3) / 100.0 * 9.8, 0.01, 0)
            End If
            許容応力度(4) = Marume.funMarume(許容応力度(4) / 100.0 * 9.8, 1.0, 0)
            許容応力度(5) = Marume.funMarume(許容応力度(5) / 100.0 * 9.8, 1.0, 0)
            許容応力度(6) = Marume.funMarume(許容応力度(6) / 100.0 * 9.8, 1.0, 0)
            上載荷重(LEnum.enm荷重.ekj常時) = Marume.funMarume(上載荷重(LEnum.enm荷重.ekj常時) * 9.80665, 0.001, 0)
            上載荷重(LEnum.enm荷重.ekj地震時) = Marume.funMarume(上載荷重(LEnum.enm荷重.ekj地震時) * 9.80665, 0.001, 0)
            上載荷重(LEnum.enm荷重.ekj引波時) = Marume.funMarume(上載荷重(LEnum.enm荷重.ekj引波時) * 9.80665, 0.001, 0)
            For ii As Integer = 0 To 8
                For jj As Integer = 0 To 2
                    ' Entries at or below 1.0E-10, meaning zeros and unset markers, are skipped so
                    ' that the 1.0E-10 marker still compares equal afterwards.
                    If mvar荷重土圧(ii, jj).P > 1.0E-10 Then
                        mvar荷重土圧(ii, jj).P = Marume.funMarume(mvar荷重土圧(ii, jj).P * 9.80665, 0.001, 0)
                    End If
                Next
            Next
            For ii As Integer = 0 To 1
                If mvar荷重残留水圧(ii, 0).P > 1.0E-10 Then
                    mvar荷重残留水圧(ii, 0).P = Marume.funMarume(mvar荷重残留水圧(ii, 0).P * 9.80665, 0.001, 0)
                End If
                If mvar荷重残留水圧(ii, 2).P > 1.0E-10 Then
                    mvar荷重残留水圧(ii, 2).P = Marume.funMarume(mvar荷重残留水圧(ii, 2).P * 9.80665, 0.001, 0)
                End If
            Next
            ' The loop stops before the last entry, leaving it unscaled; 地盤反力 reads entry 2 as an
            ' x position rather than a pressure.
            For ii As Integer = LBound(mvar荷重地盤反力) To UBound(mvar荷重地盤反力) - 1
                If mvar荷重地盤反力(ii).常時 > 1.0E-10 Then
                    mvar荷重地盤反力(ii).常時 = Marume.funMarume(mvar荷重地盤反力(ii).常時 * 9.80665, 0.001, 0)
                End If
                If mvar荷重地盤反力(ii).地震時 > 1.0E-10 Then
                    mvar荷重地盤反力(ii).地震時 = Marume.funMarume(mvar荷重地盤反力(ii).地震時 * 9.80665, 0.001, 0)
                End If
                If mvar荷重地盤反力(ii).引波時 > 1.0E-10 Then
                    mvar荷重地盤反力(ii).引波時 = Marume.funMarume(mvar荷重地盤反力(ii).引波時 * 9.80665, 0.001, 0)
                End If
            Next
            mvar荷重揚圧力強度 = Marume.funMarume(mvar荷重揚圧力強度 * 9.80665, 0.001, 0)
            For ii As Integer = LBound(mvar荷重引波圧) To UBound(mvar荷重引波圧)
                mvar荷重引波圧(ii).P = Marume.funMarume(mvar荷重引波圧(ii).P * 9.80665, 0.001, 0)
            Next
        End Sub
    End Structure

    Public Structure PP_Para
        '１荷重/1面
        '荷重の強度
        Public P As Double
        '標高（本体基準標高）
        Public DL As Double
        ''' <summary>
        ''' SFlg 0 clears both fields; any other value sets them to the 1.0E-10 marker that other
        ''' code treats as unset.
        ''' </summary>
        Public Sub ini(SFlg As Integer)
            If SFlg = 0 Then
                P = 0.0
                DL = 0.0
            Else
                P = 1.0E-10
                DL = 1.0E-10
            End If
        End Sub
    End Structure

    Structure RR_Para
        '１荷重2点指定
        Public P1 As Double
        Public P2 As Double
        Public HH As Double '標高指定値
        Public Sub ini()
            P1 = 0.0
            P2 = 0.0
            HH = 0.0
        End Sub
    End Structure

    Structure Knt_Para
        '配筋の連続の定義
        Public Flg As Boolean
        Public Iti As Double
        Public Sub ini(Optional ByVal wFlg As Boolean = False)
            Flg = wFlg
            Iti = 1.0E-10
        End Sub
    End Structure
    '吊り金具
    Structure HokyouKin
        Public Kin As Integer
        Public S As Double
        Public Hon As Double
        Public αs As Double
        Public Aw As Double
        ''' <summary>
        ''' αs defaults to 90 while every other field starts at zero.
        ''' </summary>
        Public Sub ini()
            Me.Kin = 0 : Me.S = 0.0# : Me.Hon = 0.0#
            Me.αs = 90# : Me.Aw = 0.0
        End Sub
        Public Sub clone(Ori As HokyouKin)
            Me.Kin = Ori.Kin : Me.S = Ori.S : Me.Hon = Ori.Hon
            Me.αs = Ori.αs : Me.Aw = Ori.Aw
        End Sub
    End Structure

    ''' <summary>
    ''' Bit flags stored as Long because FlgShowJikuKaku needs bit 32; values are combined with Or.
    ''' </summary>
    Public Enum enmDrawFlag As Long
        ''' <summary>
        ''' 65535 covers only bits 0 to 15, so it includes 潮位 and the 有効高 flags but none from
        ''' BLOCK_CRS_ONLY upward.
        ''' </summary>
        edf全部 = 65535
        edf本体 = 1
        edf寸法 = 2
        edf標高 = 4
        edf検討位置 = 8
        edf潮位 = 4096
        edf常時 = 16
        edf地震時 = 32
        edf残留水圧 = 64
        edf引波圧 = 128
        edf底版 = 256
        edfフーチング = 512
        edf重心 = 1024
        edf吊筋 = 2048
        edf有効高 = 8192
        edf有効高2 = 16384
        edf有効高3 = 32768
        BLOCK_CRS_ONLY = &H10000L
        BLOCK_D_ONLY = &H20000L
        BLOCK_MSN = &H40000L
        BLOCK_NO_DIM_L = &H80000L
        eBFr = &H100000L
        eBLo = &H200000L
        ec基礎_設計荷重_一般図_前壁_要素名_荷重 = &H400000L
        edimH = &H800000L
        eflgShowBeta = &H1000000L
        ekd破線表示 = &H2000000L
        ekd縮尺表示 = &H4000000L
        ekd露線表示 = &H8000000L
        etkFlag = &H10000000L
        etk奥行Dim = &H20000000L
        FlgShowEndKaku = &H40000000L
        FlgShowFuku = &H80000000L
        FlgShowJikuKaku = &H100000000L
    End Enum

    Public Enum enm位置 As Integer
        eps中央 = 0
        eps左下 = 1
        eps左中 = 2
        eps左上 = 3
        eps上中 = 4
        eps右上 = 5
        eps右中 = 6
        eps右下 = 7
        eps下中 = 8
        eps右 = 9
        eps左 = 10
    End Enum

    Public Enum enm線質 As Integer
        elt実線 = 0
        elt点線 = 1
        elt破線 = 2
        elt一点破線 = 3
        elt二点破線 = 4
    End Enum

End Module
