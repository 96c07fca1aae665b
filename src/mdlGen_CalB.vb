''' <summary>
''' Runs the base-slab check. It works out the loads at each slab position examined, then checks
''' bending resistance, crack width and stress, and concrete shear capacity. Every result goes into
''' the shared structure Kjb. Kjb.ini must allocate the arrays first. CompKja_Tei then fills the
''' load, moment and shear arrays, and CompMud_Tei reads Me_ to set cover, effective depth, steel
''' area, pw and the Md/Mud verdict; CompW_Tei and CompVcd_Tei then read those section values
''' together with Ms, Ve and Vs. Inputs come from LB, design strengths from Zr, and Marume_Sw
''' decides whether intermediate values are rounded by funMarume.
''' </summary>
Module mdlGen_CalB
    ''' <summary>
    ''' Single shared result holder. The four Comp routines read and write it, so values from one
    ''' call stay visible to the next until ini reallocates the arrays.
    ''' </summary>
    Public Kjb As teiban_kajyu              '(1) 底版　荷重算出 

#Region "荷重計算ルーチン"
    ''' <summary>
    ''' Builds the load set for each slab position. First the reference positions get back pressure
    ''' Dv, front-wall friction Df and uplift Pu. Then one pass per examined position fills ground
    ''' reaction RA, surcharge wA, slab weight D2 and water load wF, interpolates slot 3, combines
    ''' the terms with LB's factor rows into Pe and Ps, and turns those into moments Me_/Ms and
    ''' shears Ve/Vs. Column 0 is the normal case and column 1 the seismic case throughout.
    ''' </summary>
    Public Sub CompKja_Tei()
        ' Scratch points for the interpolation calls. Only Ten(0) to Ten(2) are used, and each is
        ' created here before its X and Y are set.
        Dim Ten(10) As CPoint
        Dim i, k As Integer
        Dim L1 As Double                ' 作用幅
        Dim zub As Double               '隣接する壁面間

        For i = 0 To 10
            Ten(i) = New CPoint
        Next i

        '   作用幅の算定
        '
        If LB.NFhk = 0 Then
            ' With LB.NFhk = 0 the slab is treated as a cantilever of half the full width, e.g.
            ' full width 6.0 gives L1 = 3.0. zub stays 0 on this path and is read only in the
            ' other moment branch.
            L1 = LB(enm寸法.esz全巾) / 2       'バットレスの全幅の1/2
        Else
            ' Otherwise L1 is the span between the walls and zub the overhang length; both feed
            ' the continuous-beam formulas further down.
            L1 = LB(enm寸法.esz扶壁間長)        '扶壁間長
            zub = LB(enm寸法.esz張出長)         '張り出し長
        End If

        '   土の重量
        '
        Kjb.Dv(0, 0) = 0
        Kjb.Dv(0, 1) = 0
        Kjb.Dv(1, 0) = 0
        Kjb.Dv(1, 1) = 0
        Kjb.Dv(2, 0) = 0
        Kjb.Dv(2, 1) = 0

        ' Dv is zero at position 1 and reaches the full negated back pressure at position 3. With
        ' LB.検討底版 = 0 only two reference slots exist, so position 3 lands in slot 1. Otherwise
        ' slot 1 takes position 2 at half the value and slot 2 takes position 3. Row 0 is written
        ' as 0 in both branches.
        If LB.検討底版 = 0 Then
            Kjb.Dv(0, 0) = 0
            Kjb.Dv(0, 1) = 0
            Kjb.Dv(1, 0) = -LB.底版背面土圧常時
            Kjb.Dv(1, 1) = -LB.底版背面土圧地震
        Else
            Kjb.Dv(0, 0) = 0
            Kjb.Dv(0, 1) = 0
            ' Halved and rounded to a 0.001 step, e.g. a back pressure of 12.346 gives -6.173.
            Kjb.Dv(1, 0) = funMarume(-LB.底版背面土圧常時 / 2, 0.001, 0)
            Kjb.Dv(1, 1) = funMarume(-LB.底版背面土圧地震 / 2, 0.001, 0)
            Kjb.Dv(2, 0) = -LB.底版背面土圧常時
            Kjb.Dv(2, 1) = -LB.底版背面土圧地震
        End If

        '   摩擦力
        Kjb.Df(0, 0) = 0
        Kjb.Df(0, 1) = 0
        Kjb.Df(1, 0) = 0
        Kjb.Df(1, 1) = 0
        Kjb.Df(2, 0) = 0
        Kjb.Df(2, 1) = 0

        ' Friction runs the other way from Dv: full at position 1, half (rounded) at position 2
        ' when three slots exist, and zero at position 3.
        If LB.検討底版 = 0 Then
            Kjb.Df(0, 0) = LB.底版前壁摩擦力常時
            Kjb.Df(0, 1) = LB.底版前壁摩擦力地震
            Kjb.Df(1, 0) = 0
            Kjb.Df(1, 1) = 0
        Else
            Kjb.Df(0, 0) = LB.底版前壁摩擦力常時
            Kjb.Df(0, 1) = LB.底版前壁摩擦力地震
            Kjb.Df(1, 0) = funMarume(LB.底版前壁摩擦力常時 / 2, 0.001, 0)
            Kjb.Df(1, 1) = funMarume(LB.底版前壁摩擦力地震 / 2, 0.001, 0)
            Kjb.Df(2, 0) = 0
            Kjb.Df(2, 1) = 0
        End If

        '   浮力
        Kjb.Pu(0, 0) = 0
        Kjb.Pu(0, 1) = 0
        Kjb.Pu(1, 0) = 0
        Kjb.Pu(1, 1) = 0
        Kjb.Pu(2, 0) = 0
        Kjb.Pu(2, 1) = 0
        ' Uplift applies only when LB.揚圧力考慮G is True, and only in the normal case. Each slot takes
        ' the negated uplift evaluated at its own position, using the same slot layout as Dv; the
        ' seismic columns stay 0.
        If LB.揚圧力考慮G = True Then
            If LB.検討底版 = 0 Then
                Kjb.Pu(0, 0) = -LB.揚圧力G(LB.comp底版位置(1))
                Kjb.Pu(0, 1) = 0
                Kjb.Pu(1, 0) = -LB.揚圧力G(LB.comp底版位置(3))
                Kjb.Pu(1, 1) = 0
            Else
                Kjb.Pu(0, 0) = -LB.揚圧力G(LB.comp底版位置(1))
                Kjb.Pu(0, 1) = 0
                Kjb.Pu(1, 0) = -LB.揚圧力G(LB.comp底版位置(2))
                Kjb.Pu(1, 1) = 0
                Kjb.Pu(2, 0) = -LB.揚圧力G(LB.comp底版位置(3))
                Kjb.Pu(2, 1) = 0
            End If
        End If

        '
        ' -- 底版
        '
        Dim Din(5) As Double
        Dim Dout(5) As Double
        Dim Tan As Double

        ' im is the result slot, kept apart from the loop step i. Trace with LB.検討底版 = 0: i=0
        ' writes slot 0, i=1 is skipped, i=2 writes slot 1, and i=3 is forced to slot 3, so slot 2
        ' is left untouched. With any other value, slots 0, 1, 2 and 3 follow i directly.
        Dim im As Integer
        im = 0
        For i = 0 To 3
            If LB.検討底版 = 0 And i = 1 Then
            Else
                If i = 3 Then
                    im = 3
                End If
                If i <> 3 Then
                    ' Din holds the position used for the normal case and Dout, offset by one, the
                    ' seismic one. For the three reference positions both are the same value.
                    Din(i) = LB.comp底版位置(i + 1)
                    Dout(i + 1) = LB.comp底版位置(i + 1)
                Else                            ' i = 3
                    ' Slot 3 sits at the position taken from LB.荷重地盤反力 row 2, which differs
                    ' between the normal and the seismic case. Its Dv, Df and Pu are therefore not
                    ' known yet and are interpolated further down.
                    Din(i) = LB.荷重地盤反力(2, ekj常時)
                    Dout(i + 1) = LB.荷重地盤反力(2, ekj地震時)
                End If

                '   地盤反力
                '
                Kjb.DX(im) = Din(i)
                ' Ground reaction at the slot's position, evaluated separately for each case from
                ' that case's position.
                Kjb.RA(im, 0) = LB.地盤反力(Din(i), ekj常時)
                Kjb.RA(im, 1) = LB.地盤反力(Dout(i + 1), ekj地震時)


                '   上載荷重
                '
                If LB.形状種類 = 2 And im = 0 Then
                    ' When LB.形状種類 = 2, slot 0 carries no surcharge. Every other slot takes the
                    ' negated surcharge of each case.
                    Kjb.wA(im, 0) = 0
                    Kjb.wA(im, 1) = 0
                Else
                    Kjb.wA(im, 0) = -LB.上載荷重(ekjh上水_常時)
                    Kjb.wA(im, 1) = -LB.上載荷重(ekjh上水_地震時)
                End If

                '   底版重量
                '
                Kjb.D2(im) = -Cal_TeiJ(Tan)
                ' Column 1 of wF holds a height, not a load. It is 0 when the normal tide level is
                ' at or below the installation elevation, and otherwise the height from RWL to the
                ' slab top plus the slab thickness. Column 0 turns it into a load with LB.単重(2),
                ' e.g. a height of 1.5 times 10.1 gives 15.15.
                If LB.潮位(etd潮位.常時) <= LB.形状標高(ehk据付高) Then
                    Kjb.wF(im, 1) = 0
                Else
                    Kjb.wF(im, 1) = LB.高さ(etsRWLto盤上) + LB(enm寸法.esz底版厚)
                End If
                Kjb.wF(im, 0) = LB.単重(2) * Kjb.wF(im, 1)
                If Marume_Sw = 1 Then
                    Kjb.wF(im, 0) = funMarume(Kjb.wF(im, 0), 0.001, 0)
                End If
                ' Called once per case with the slot and that case's position. It runs before the
                ' combination sums below, which read D3 for this slot.
                LB.底版上載荷重2007(im, Din(i), ekj常時)         'Sept/30/2011
                LB.底版上載荷重2007(im, Dout(i + 1), ekj地震時)         'Sept/30/2011
                '
                '   数値が求まっていない土圧，地盤反力，上載荷重に値を設定する．
                '
                If im = 3 Then
                    ' Slot 3 is filled by interpolating between position 1 (slot 0) and position
                    ' 3, using the normal position for k = 0 and the seismic one for k = 1. The Y
                    ' that 直線補間 leaves in Ten(2) becomes the slot 3 value. This has to happen
                    ' before the combination sums, which read Dv, Df and Pu of slot 3.
                    For k = 0 To 1
                        Ten(0).X = LB.comp底版位置(1)
                        Ten(0).Y = Kjb.Dv(0, k)
                        Ten(1).X = LB.comp底版位置(3)
                        ' LB.検討底版 + 1 picks the slot that holds position 3: slot 1 when 検討底版 is 0,
                        ' slot 2 when it is 1.
                        Ten(1).Y = Kjb.Dv(LB.検討底版 + 1, k)
                        If k = 0 Then
                            Ten(2).X = Din(i)
                        Else
                            Ten(2).X = Dout(i + 1)
                        End If
                        Call 直線補間(Ten(0), Ten(1), Ten(2))
                        Kjb.Dv(im, k) = Ten(2).Y
                    Next k
                End If
                ' Friction for slot 3 is interpolated the same way, between the same two
                ' positions.
                If im = 3 Then
                    For k = 0 To 1
                        Ten(0).X = LB.comp底版位置(1)
                        Ten(0).Y = Kjb.Df(0, k)
                        Ten(1).X = LB.comp底版位置(3)
                        Ten(1).Y = Kjb.Df(LB.検討底版 + 1, k)
                        If k = 0 Then
                            Ten(2).X = Din(i)
                        Else
                            Ten(2).X = Dout(i + 1)
                        End If
                        Call 直線補間(Ten(0), Ten(1), Ten(2))
                        Kjb.Df(im, k) = Ten(2).Y
                    Next k
                End If
                If im = 3 Then
                    ' Only the normal case is interpolated for uplift, since no seismic uplift
                    ' column is set to a nonzero value above. k is fixed at 0, so the Dout branch
                    ' is not taken here.
                    k = 0
                    Ten(0).X = LB.comp底版位置(1)
                    Ten(0).Y = Kjb.Pu(0, k)
                    Ten(1).X = LB.comp底版位置(3)
                    Ten(1).Y = Kjb.Pu(LB.検討底版 + 1, k)
                    If k = 0 Then
                        Ten(2).X = Din(i)
                    Else
                        Ten(2).X = Dout(i + 1)
                    End If
                    Call 直線補間(Ten(0), Ten(1), Ten(2))
                    Kjb.Pu(im, k) = Ten(2).Y
                End If

                ' Combines all load terms with factor rows from LB. With LB.GnTei = 1 and
                ' LB.K2007Sw = 1, the sign of the unfactored normal-case sum chooses the row. A
                ' sum of 0 or more uses row 0 and sets Phou to 0; a negative sum, e.g. -4.2, uses
                ' row 3 and sets Phou to 1.
                If LB.GnTei = 1 And LB.K2007Sw = 1 Then
                    Select Case Kjb.D3(im, 0) + Kjb.wA(im, 0) + Kjb.RA(im, 0) + _
                                Kjb.wF(im, 0) + _
                                Kjb.Df(im, 0) + Kjb.Dv(im, 0) + Kjb.Pu(im, 0)
                        Case Is >= 0.0#
                            Kjb.Phou(im) = 0
                            Kjb.Pe(im, 0) = LB.GfJ(0, 0) * Kjb.D3(im, 0) + LB.GfW(0, 0) * Kjb.wA(im, 0) + _
                                            LB.GfH(0, 0) * Kjb.RA(im, 0) + LB.GfF(0, 0) * Kjb.wF(im, 0) + _
                                            LB.GfDf(0, 0) * Kjb.Df(im, 0) + LB.GfDv(0, 0) * Kjb.Dv(im, 0) + _
                                            LB.GfPu(0, 0) * Kjb.Pu(im, 0)
                        Case Else
                            Kjb.Phou(im) = 1
                            Kjb.Pe(im, 0) = LB.GfJ(3, 0) * Kjb.D3(im, 0) + LB.GfW(3, 0) * Kjb.wA(im, 0) + _
                                            LB.GfH(3, 0) * Kjb.RA(im, 0) + LB.GfF(3, 0) * Kjb.wF(im, 0) + _
                                            LB.GfDf(3, 0) * Kjb.Df(im, 0) + LB.GfDv(3, 0) * Kjb.Dv(im, 0) + _
                                            LB.GfPu(3, 0) * Kjb.Pu(im, 0)
                    End Select
                    ' The seismic sum has no uplift term, and it takes the water load from wF
                    ' column 0 because column 1 of wF holds the height set above.
                    Kjb.Pe(im, 1) = LB.GfJ(0, 1) * Kjb.D3(im, 1) + LB.GfW(0, 1) * Kjb.wA(im, 1) + _
                                    LB.GfH(0, 1) * Kjb.RA(im, 1) + LB.GfF(0, 1) * Kjb.wF(im, 0) + _
                                    LB.GfDf(0, 1) * Kjb.Df(im, 1) + LB.GfDv(0, 1) * Kjb.Dv(im, 1)
                    ' Ps always uses factor row 1 with the normal-case terms. It produces Ms and
                    ' Vs, which CompW_Tei and the j = 1 shear check in CompVcd_Tei read.
                    Kjb.Ps(im, 0) = LB.GfJ(1, 0) * Kjb.D3(im, 0) + LB.GfW(1, 0) * Kjb.wA(im, 0) + _
                                    LB.GfH(1, 0) * Kjb.RA(im, 0) + LB.GfF(1, 0) * Kjb.wF(im, 0) + _
                                    LB.GfDf(1, 0) * Kjb.Df(im, 0) + LB.GfDv(1, 0) * Kjb.Dv(im, 0) + _
                                    LB.GfPu(1, 0) * Kjb.Pu(im, 0)
                Else
                    Dim Kj3_0 As Double = Kjb.D3(im, 0)
                    Dim KjwA_0 As Double = Kjb.wA(im, 0)
                    Dim KjRA_0 As Double = Kjb.RA(im, 0)
                    Dim KjDf_0 As Double = Kjb.Df(im, 0)
                    Dim KjDv_0 As Double = Kjb.Dv(im, 0)
                    Dim KjPu_0 As Double = Kjb.Pu(im, 0)

                    ' Outside that combination no sign test is made, so Phou stays 0 and row 0 is
                    ' used for Pe.
                    Kjb.Phou(im) = 0
                    If LB.GnTei = 1 Then
                        Kjb.Pe(im, 0) = LB.GfJ(0, 0) * Kjb.D3(im, 0) + LB.GfW(0, 0) * Kjb.wA(im, 0) + _
                                        LB.GfH(0, 0) * Kjb.RA(im, 0) + LB.GfF(0, 0) * Kjb.wF(im, 0) + _
                                        LB.GfDf(0, 0) * Kjb.Df(im, 0) + LB.GfDv(0, 0) * Kjb.Dv(im, 0) + _
                                        LB.GfPu(0, 0) * Kjb.Pu(im, 0)
                        Kjb.Pe(im, 1) = LB.GfJ(0, 1) * Kjb.D3(im, 1) + LB.GfW(0, 1) * Kjb.wA(im, 1) + _
                                        LB.GfH(0, 1) * Kjb.RA(im, 1) + LB.GfF(0, 1) * Kjb.wF(im, 0) + _
                                        LB.GfDf(0, 1) * Kjb.Df(im, 1) + LB.GfDv(0, 1) * Kjb.Dv(im, 1)
                        Kjb.Ps(im, 0) = LB.GfJ(1, 0) * Kjb.D3(im, 0) + LB.GfW(1, 0) * Kjb.wA(im, 0) + _
                                        LB.GfH(1, 0) * Kjb.RA(im, 0) + LB.GfF(1, 0) * Kjb.wF(im, 0) + _
                                        LB.GfDf(1, 0) * Kjb.Df(im, 0) + LB.GfDv(1, 0) * Kjb.Dv(im, 0) + _
                                        LB.GfPu(1, 0) * Kjb.Pu(im, 0)
                    Else
                        ' When LB.GnTei is not 1, the water load wF is left out of all three sums;
                        ' the other terms and factor rows are the same as above.
                        Kjb.Pe(im, 0) = LB.GfJ(0, 0) * Kjb.D3(im, 0) + LB.GfW(0, 0) * Kjb.wA(im, 0) + _
                                        LB.GfH(0, 0) * Kjb.RA(im, 0) + _
                                        LB.GfDf(0, 0) * Kjb.Df(im, 0) + LB.GfDv(0, 0) * Kjb.Dv(im, 0) + _
                                        LB.GfPu(0, 0) * Kjb.Pu(im, 0)
                        Kjb.Pe(im, 1) = LB.GfJ(0, 1) * Kjb.D3(im, 1) + LB.GfW(0, 1) * Kjb.wA(im, 1) + _
                                        LB.GfH(0, 1) * Kjb.RA(im, 1) + _
                                        LB.GfDf(0, 1) * Kjb.Df(im, 1) + LB.GfDv(0, 1) * Kjb.Dv(im, 1)
                        Kjb.Ps(im, 0) = LB.GfJ(1, 0) * Kjb.D3(im, 0) + LB.GfW(1, 0) * Kjb.wA(im, 0) + _
                                        LB.GfH(1, 0) * Kjb.RA(im, 0) + _
                                        LB.GfDf(1, 0) * Kjb.Df(im, 0) + LB.GfDv(1, 0) * Kjb.Dv(im, 0) + _
                                        LB.GfPu(1, 0) * Kjb.Pu(im, 0)
                    End If
                End If

                ' Pe and Ps are rounded to a 0.001 step first, so the moments and shears below are
                ' derived from the rounded loads.
                If Marume_Sw = 1 Then
                    Kjb.Pe(im, 0) = funMarume(Kjb.Pe(im, 0), 0.001, 0)
                    Kjb.Pe(im, 1) = funMarume(Kjb.Pe(im, 1), 0.001, 0)
                    Kjb.Ps(im, 0) = funMarume(Kjb.Ps(im, 0), 0.001, 0)
                End If

                If LB.NFhk = 0 Then
                    ' Cantilever of length L1 under a uniform load: M = p·L1²/2 and V = p·L1, e.g.
                    ' p = 10 and L1 = 3 give M = 45 and V = 30. Only sign slot 0 is written, which
                    ' matches the later routines that skip sign slot 1 when LB.NFhk = 0.
                    Kjb.Me_(im, 0, 0) = 0.5 * Kjb.Pe(im, 0) * L1 * L1
                    Kjb.Me_(im, 1, 0) = 0.5 * Kjb.Pe(im, 1) * L1 * L1
                    Kjb.Ms(im, 0, 0) = 0.5 * Kjb.Ps(im, 0) * L1 * L1
                    Kjb.Ve(im, 0, 0) = Kjb.Pe(im, 0) * L1
                    Kjb.Ve(im, 1, 0) = Kjb.Pe(im, 1) * L1
                    Kjb.Vs(im, 0, 0) = Kjb.Ps(im, 0) * L1

                    If Marume_Sw = 1 Then
                        Kjb.Me_(im, 0, 0) = funMarume(Kjb.Me_(im, 0, 0), 0.001, 0)
                        Kjb.Me_(im, 1, 0) = funMarume(Kjb.Me_(im, 1, 0), 0.001, 0)
                        Kjb.Ms(im, 0, 0) = funMarume(Kjb.Ms(im, 0, 0), 0.001, 0)
                        Kjb.Ve(im, 0, 0) = funMarume(Kjb.Ve(im, 0, 0), 0.001, 0)
                        Kjb.Ve(im, 1, 0) = funMarume(Kjb.Ve(im, 1, 0), 0.001, 0)
                        Kjb.Vs(im, 0, 0) = funMarume(Kjb.Vs(im, 0, 0), 0.001, 0)
                    End If
                Else
                    ' Continuous case: sign slot 0 gets the positive value and slot 1 the negative
                    ' one whatever the sign of the load, as long as L1² is at least 4·zub². With p
                    ' = 10, L1 = 4 and zub = 1, the span moment is 10/8·(16 − 4) = 15, the
                    ' overhang moment −0.5·10·1 = −5, and the shears are ±0.5·10·4 = ±20. A load
                    ' of exactly 0 takes the else branch and gives zeros.
                    If Kjb.Pe(im, 0) > 0 Then
                        If LB.扶壁二枚単純ばりSw <> 1 Then
                            Kjb.Me_(im, 0, 0) = 0.125 * Kjb.Pe(im, 0) * (L1 * L1 - 4.0# * zub * zub)
                            Kjb.Me_(im, 0, 1) = -0.5 * Kjb.Pe(im, 0) * zub * zub
                        Else
                            ' With LB.扶壁二枚単純ばりSw = 1 the overhang is ignored and the coefficients
                            ' 1/24 and 1/12 are used instead: 6.667 and −13.333 for p = 10 and L1
                            ' = 4.
                            Kjb.Me_(im, 0, 0) = Kjb.Pe(im, 0) * L1 * L1 / 24.0#
                            Kjb.Me_(im, 0, 1) = -Kjb.Pe(im, 0) * L1 * L1 / 12.0#
                        End If
                        Kjb.Ve(im, 0, 0) = 0.5 * Kjb.Pe(im, 0) * L1
                        Kjb.Ve(im, 0, 1) = -0.5 * Kjb.Pe(im, 0) * L1
                    Else
                        ' For a negative load the same formulas swap slots, so −0.5·p·zub² is now
                        ' positive and lands in slot 0.
                        If LB.扶壁二枚単純ばりSw <> 1 Then
                            Kjb.Me_(im, 0, 0) = -0.5 * Kjb.Pe(im, 0) * zub * zub
                            Kjb.Me_(im, 0, 1) = 0.125 * Kjb.Pe(im, 0) * (L1 * L1 - 4.0# * zub * zub)
                        Else
                            Kjb.Me_(im, 0, 0) = -Kjb.Pe(im, 0) * L1 * L1 / 12.0#
                            Kjb.Me_(im, 0, 1) = Kjb.Pe(im, 0) * L1 * L1 / 24.0#
                        End If
                        Kjb.Ve(im, 0, 0) = -0.5 * Kjb.Pe(im, 0) * L1
                        Kjb.Ve(im, 0, 1) = 0.5 * Kjb.Pe(im, 0) * L1
                    End If

                    ' The seismic load Pe(im,1) follows exactly the same rules into case index 1.
                    If Kjb.Pe(im, 1) > 0 Then
                        If LB.扶壁二枚単純ばりSw <> 1 Then
                            Kjb.Me_(im, 1, 0) = 0.125 * Kjb.Pe(im, 1) * (L1 * L1 - 4.0# * zub * zub)
                            Kjb.Me_(im, 1, 1) = -0.5 * Kjb.Pe(im, 1) * zub * zub
                        Else
                            Kjb.Me_(im, 1, 0) = Kjb.Pe(im, 1) * L1 * L1 / 24.0#
                            Kjb.Me_(im, 1, 1) = -Kjb.Pe(im, 1) * L1 * L1 / 12.0#
                        End If
                        Kjb.Ve(im, 1, 0) = 0.5 * Kjb.Pe(im, 1) * L1
                        Kjb.Ve(im, 1, 1) = -0.5 * Kjb.Pe(im, 1) * L1
                    Else
                        If LB.扶壁二枚単純ばりSw <> 1 Then
                            Kjb.Me_(im, 1, 0) = -0.5 * Kjb.Pe(im, 1) * zub * zub
                            Kjb.Me_(im, 1, 1) = 0.125 * Kjb.Pe(im, 1) * (L1 * L1 - 4.0# * zub * zub)
                        Else
                            Kjb.Me_(im, 1, 0) = -Kjb.Pe(im, 1) * L1 * L1 / 12.0#
                            Kjb.Me_(im, 1, 1) = Kjb.Pe(im, 1) * L1 * L1 / 24.0#
                        End If
                        Kjb.Ve(im, 1, 0) = -0.5 * Kjb.Pe(im, 1) * L1
                        Kjb.Ve(im, 1, 1) = 0.5 * Kjb.Pe(im, 1) * L1
                    End If
                    ' Ps gives Ms and Vs by the same rules; they are stored only under case index
                    ' 0.
                    If Kjb.Ps(im, 0) > 0 Then
                        If LB.扶壁二枚単純ばりSw <> 1 Then
                            Kjb.Ms(im, 0, 0) = 0.125 * Kjb.Ps(im, 0) * (L1 * L1 - 4.0# * zub * zub)
                            Kjb.Ms(im, 0, 1) = -0.5 * Kjb.Ps(im, 0) * zub * zub
                        Else
                            Kjb.Ms(im, 0, 0) = Kjb.Ps(im, 0) * L1 * L1 / 24.0#
                            Kjb.Ms(im, 0, 1) = -Kjb.Ps(im, 0) * L1 * L1 / 12.0#
                        End If
                        Kjb.Vs(im, 0, 0) = 0.5 * Kjb.Ps(im, 0) * L1
                        Kjb.Vs(im, 0, 1) = -0.5 * Kjb.Ps(im, 0) * L1
                    Else
                        If LB.扶壁二枚単純ばりSw <> 1 Then
                            Kjb.Ms(im, 0, 0) = -0.5 * Kjb.Ps(im, 0) * zub * zub
                            Kjb.Ms(im, 0, 1) = 0.125 * Kjb.Ps(im, 0) * (L1 * L1 - 4.0# * zub * zub)
                        Else
                            Kjb.Ms(im, 0, 0) = -Kjb.Ps(im, 0) * L1 * L1 / 12.0#
                            Kjb.Ms(im, 0, 1) = Kjb.Ps(im, 0) * L1 * L1 / 24.0#
                        End If
                        Kjb.Vs(im, 0, 0) = -0.5 * Kjb.Ps(im, 0) * L1
                        Kjb.Vs(im, 0, 1) = 0.5 * Kjb.Ps(im, 0) * L1
                    End If

                    ' Here rounding covers both sign slots, whereas the cantilever path has only
                    ' slot 0.
                    If Marume_Sw = 1 Then
                        Kjb.Me_(im, 0, 0) = funMarume(Kjb.Me_(im, 0, 0), 0.001, 0)
                        Kjb.Me_(im, 0, 1) = funMarume(Kjb.Me_(im, 0, 1), 0.001, 0)
                        Kjb.Me_(im, 1, 0) = funMarume(Kjb.Me_(im, 1, 0), 0.001, 0)
                        Kjb.Me_(im, 1, 1) = funMarume(Kjb.Me_(im, 1, 1), 0.001, 0)
                        Kjb.Ms(im, 0, 0) = funMarume(Kjb.Ms(im, 0, 0), 0.001, 0)
                        Kjb.Ms(im, 0, 1) = funMarume(Kjb.Ms(im, 0, 1), 0.001, 0)
                        Kjb.Ve(im, 0, 0) = funMarume(Kjb.Ve(im, 0, 0), 0.001, 0)
                        Kjb.Ve(im, 0, 1) = funMarume(Kjb.Ve(im, 0, 1), 0.001, 0)
                        Kjb.Ve(im, 1, 0) = funMarume(Kjb.Ve(im, 1, 0), 0.001, 0)
                        Kjb.Ve(im, 1, 1) = funMarume(Kjb.Ve(im, 1, 1), 0.001, 0)
                        Kjb.Vs(im, 0, 0) = funMarume(Kjb.Vs(im, 0, 0), 0.001, 0)
                        Kjb.Vs(im, 0, 1) = funMarume(Kjb.Vs(im, 0, 1), 0.001, 0)
                    End If
                End If
                ' im advances only for examined steps. At i = 3 it is overwritten with 3 anyway,
                ' so the last increment does not change which slots were written.
                im = im + 1
            End If
        Next i

    End Sub
#End Region

#Region "鉄筋の算定ルーチン"
    ''' <summary>
    ''' Checks bending capacity for each examined slot, case j (0 normal, 1 seismic) and sign slot
    ''' k. It needs Me_ from CompKja_Tei and the bar data Tk1, Tk2 and Tpt already stored in Kjb. It
    ''' stores B, h, dA, dB, Tas and pw, which CompW_Tei and CompVcd_Tei read, so it has to run
    ''' before them. ikA runs 0 to 1 or 0 to 2, so the interpolated slot 3 is not checked here.
    ''' </summary>
    Public Sub CompMud_Tei()
        Dim i, j, k As Integer
        Dim dmax As Integer

        For k = 0 To 1
            ' With LB.NFhk = 0 only sign slot 0 exists, matching the cantilever moments.
            If LB.NFhk = 0 And k = 1 Then
                Exit For
            End If

            Dim ikA As Integer
            ikA = 0
            For i = 0 To 2                                  ' i ：段数
                ' Step i = 1 is skipped exactly as in CompKja_Tei, so ikA lines up with the slots
                ' written there.
                If LB.検討底版 = 0 And i = 1 Then
                Else
                    For j = 0 To 1
                        ' The section is taken per strip of width 100, with the slab thickness
                        ' scaled by 100, e.g. a thickness of 0.8 gives h = 80.
                        Kjb.B(ikA, j, k) = 100              '単位幅
                        Kjb.h(ikA, j, k) = LB(enm寸法.esz底版厚) * 100
                        '被り
                        If Kjb.Tk1(ikA, k) > Kjb.Tk2(ikA, k) Then
                            dmax = Kjb.Tk1(ikA, k)
                        Else
                            dmax = Kjb.Tk2(ikA, k)
                        End If
                        ' Cover index: with LB.NFhk = 0, a positive Me_ uses かぶり(3) and a zero or
                        ' negative one uses かぶり(2); otherwise sign slot 0 uses (2) and slot 1 uses
                        ' (3). With LB.有効かぶりSw = 0, the cover is raised by 1.0 for bar codes up to
                        ' Kaburi_Max, or by 0.05 times the actual diameter for larger bars (a
                        ' diameter of 32 adds 1.6). With the switch set, LB.有効かぶり is used as
                        ' given.
                        If LB.NFhk = 0 Then
                            If Kjb.Me_(ikA, j, k) > 0 Then
                                If LB.有効かぶりSw = 0 Then
                                    If dmax <= Kaburi_Max Then
                                        Kjb.dA(ikA, j, k) = LB.かぶり(3) + 1.0#             ' 手計算のべ-スの位置と合わすため加算
                                    Else
                                        Kjb.dA(ikA, j, k) = LB.かぶり(3) + (鉄筋径(dmax, eti鉄筋Info.実径) * 0.05)
                                    End If
                                Else
                                    Kjb.dA(ikA, j, k) = LB.有効かぶり(3)
                                End If
                            Else
                                If LB.有効かぶりSw = 0 Then
                                    If dmax <= Kaburi_Max Then
                                        Kjb.dA(ikA, j, k) = LB.かぶり(2) + 1.0#             ' 手計算のべ-スの位置と合わすため加算
                                    Else
                                        Kjb.dA(ikA, j, k) = LB.かぶり(2) + (鉄筋径(dmax, eti鉄筋Info.実径) * 0.05)
                                    End If
                                Else
                                    Kjb.dA(ikA, j, k) = LB.有効かぶり(2)
                                End If
                            End If
                        Else
                            If k = 0 Then
                                If LB.有効かぶりSw = 0 Then
                                    If dmax <= Kaburi_Max Then
                                        Kjb.dA(ikA, j, k) = LB.かぶり(2) + 1.0#             ' 手計算のべ-スの位置と合わすため加算
                                    Else
                                        Kjb.dA(ikA, j, k) = LB.かぶり(2) + (鉄筋径(dmax, eti鉄筋Info.実径) * 0.05)
                                    End If
                                Else
                                    Kjb.dA(ikA, j, k) = LB.有効かぶり(2)
                                End If
                            Else
                                If LB.有効かぶりSw = 0 Then
                                    If dmax <= Kaburi_Max Then
                                        Kjb.dA(ikA, j, k) = LB.かぶり(3) + 1.0#             ' 手計算のべ-スの位置と合わすため加算
                                    Else
                                        Kjb.dA(ikA, j, k) = LB.かぶり(3) + (鉄筋径(dmax, eti鉄筋Info.実径) * 0.05)
                                    End If
                                Else
                                    Kjb.dA(ikA, j, k) = LB.有効かぶり(3)
                                End If
                            End If
                        End If
                        ' dA is rounded to a 0.1 step with mode 2. dB is then the effective depth
                        ' h − dA, e.g. 80 − 8.3 = 71.7, and is used by every later capacity
                        ' formula.
                        Kjb.dA(ikA, j, k) = funMarume(Kjb.dA(ikA, j, k), 0.1, 2)
                        Kjb.dB(ikA, j, k) = Kjb.h(ikA, j, k) - Kjb.dA(ikA, j, k)
                        '
                        Kjb.Tas(ikA, j, k) = funAs(鉄筋径(Kjb.Tk1(ikA, k), eti鉄筋Info.実径), _
                                                   鉄筋径(Kjb.Tk2(ikA, k), eti鉄筋Info.実径), _
                                                   Kjb.Tpt(ikA, k))

                        ' Tas comes from funAs, given the actual diameters of both bar codes and
                        ' Tpt. It is rounded to 0.01 when Marume_Sw is 1 and then feeds pw and
                        ' Mud.
                        If Marume_Sw = 1 Then
                            Kjb.Tas(ikA, j, k) = funMarume(Kjb.Tas(ikA, j, k), 0.01, 0)
                        End If
                        '
                        Kjb.pw(ikA, j, k) = funPw(Kjb.Tas(ikA, j, k), Kjb.B(ikA, j, k), Kjb.dB(ikA, j, k))

                        ' pw is computed from Tas, the width of 100 and dB, and rounded to 1e-6.
                        ' CompW_Tei and CompVcd_Tei reuse it.
                        If Marume_Sw = 1 Then
                            Kjb.pw(ikA, j, k) = funMarume(Kjb.pw(ikA, j, k), 0.000001, 0)
                        End If
                        '
                        Kjb.Mud(ikA, j, k) = funMud(Kjb.Tas(ikA, j, k), _
                                                     Zr.fyd(j), Zr.fcd(j), Kjb.pw(ikA, j, k), _
                                                     Kjb.dB(ikA, j, k), LB.GbA(0, j))


                        ' Mud uses case j's design strengths from Zr and the factor LB.GbA(0, j).
                        If Marume_Sw = 1 Then
                            Kjb.Mud(ikA, j, k) = funMarume(Kjb.Mud(ikA, j, k), 0.001, 0)
                        End If
                        '
                        ' 照査
                        Kjb.Md(ikA, j, k) = Math.Abs(Kjb.Me_(ikA, j, k)) * LB.GiA(0, j)

                        ' Md is |Me_| times LB.GiA(0, j), so the check ignores the sign. A Mud
                        ' below 1e-6 gives a ratio of 0 instead of a division, and a ratio of 0
                        ' shows as blank. E.g. Md = 50 and Mud = 80 give 0.625, judged OK; a ratio
                        ' of exactly 1 is still OK.
                        If Kjb.Mud(ikA, j, k) < 0.000001 Then
                            Kjb.MdMud(ikA, j, k) = 0                'Dec/15/2009
                        Else
                            Kjb.MdMud(ikA, j, k) = Kjb.Md(ikA, j, k) / Kjb.Mud(ikA, j, k)                 '--------------  Nov/18/2009
                            Kjb.MdMud(ikA, j, k) = funMarume(Kjb.MdMud(ikA, j, k), 0.001, 2)
                        End If
                        '
                        If Kjb.MdMud(ikA, j, k) = 0 Then
                            Kjb.Jd(ikA, j, k) = "   "
                        Else
                            If Kjb.MdMud(ikA, j, k) <= 1 Then
                                Kjb.Jd(ikA, j, k) = "OK"
                            Else
                                Kjb.Jd(ikA, j, k) = "OUT"
                            End If
                        End If
                    Next j
                    ' ikA advances only for examined steps, the same way im does in CompKja_Tei.
                    ikA = ikA + 1
                End If
            Next i

        Next k

    End Sub
#End Region


#Region "ひびわれの計算"

    ''' <summary>
    ''' Runs the crack-width check and, depending on switches, the funWL/funDd/funCd check and the
    ''' concrete stress check, all under the Ps-based moment Ms and only for case index 0. j is the
    ''' sign slot (only 0 when LB.NFhk = 0), and ikA is counted as in CompMud_Tei. It relies on Tas,
    ''' pw, dB and B already set by CompMud_Tei for case 0 and sign j.
    ''' </summary>
    Public Sub CompW_Tei()
        Dim i As Integer            '段　0：つま先　1：かかと側
        Dim j As Integer            '0:つま先又はかかと　1:隔壁

        Dim ikA As Integer

        For j = 0 To 1
            If LB.NFhk = 0 And j = 1 Then
                Exit For
            End If
            ikA = 0

            For i = 0 To 2
                If LB.検討底版 = 0 And i = 1 Then
                Else
                    ' K1 is fixed at 1.0 for every slot.
                    Kjb.K1(ikA, 0, j) = 1.0
                    ' Cover cc follows Ms. With LB.NFhk = 0, a positive Ms uses かぶり(3) and
                    ' anything else uses (2). Otherwise sign slot 0 treats Ms = 0 like a positive
                    ' value and uses (2), while slot 1 treats 0 like a negative value and uses
                    ' (3). Ks and C0 below use the same split, pairing かぶり(3) with Wlim(0) and
                    ' C0(3), and かぶり(2) with Wlim(1) and C0(2).
                    If LB.NFhk = 0 Then
                        If Kjb.Ms(ikA, 0, j) > 0 Then
                            Kjb.cc(ikA, 0, j) = LB.かぶり(3)
                        Else
                            Kjb.cc(ikA, 0, j) = LB.かぶり(2)
                        End If
                    Else
                        If j = 0 Then
                            If Kjb.Ms(ikA, 0, j) >= 0 Then
                                'Dec/11/2009 追加
                                Kjb.cc(ikA, 0, j) = LB.かぶり(2)
                            Else
                                Kjb.cc(ikA, 0, j) = LB.かぶり(3)                                'Dec/11/2009 ２５ｍｍ
                            End If
                        Else
                            If Kjb.Ms(ikA, 0, j) > 0 Then
                                Kjb.cc(ikA, 0, j) = LB.かぶり(2)
                            Else
                                Kjb.cc(ikA, 0, j) = LB.かぶり(3)
                            End If
                        End If
                    End If
                    '
                    Kjb.Cf(ikA, 0, j) = Kjb.Tpt(ikA, j)
                    ' Fi is the smaller actual diameter of the two bar codes, or that of Tk1 alone
                    ' when Tk2 is 0. Cf simply copies Tpt.
                    If Kjb.Tk2(ikA, j) <> 0.0 Then
                        If 鉄筋径(Kjb.Tk1(ikA, j), eti鉄筋Info.実径) < 鉄筋径(Kjb.Tk2(ikA, j), eti鉄筋Info.実径) Then
                            Kjb.Fi(ikA, 0, j) = 鉄筋径(Kjb.Tk1(ikA, j), eti鉄筋Info.実径)
                        Else
                            Kjb.Fi(ikA, 0, j) = 鉄筋径(Kjb.Tk2(ikA, j), eti鉄筋Info.実径)
                        End If
                    Else
                        Kjb.Fi(ikA, 0, j) = 鉄筋径(Kjb.Tk1(ikA, j), eti鉄筋Info.実径)
                    End If

                    ' Kk is computed from Zr.Nn and pw, and Jj from Kk. Both are rounded to 1e-6
                    ' and reused by funSdc further down.
                    Kjb.Kk(ikA, 0, j) = funK(Zr.Nn, Kjb.pw(ikA, 0, j))
                    If Marume_Sw = 1 Then
                        Kjb.Kk(ikA, 0, j) = funMarume(Kjb.Kk(ikA, 0, j), 0.000001, 0)
                    End If

                    Kjb.Jj(ikA, 0, j) = funJ(Kjb.Kk(ikA, 0, j))
                    If Marume_Sw = 1 Then
                        Kjb.Jj(ikA, 0, j) = funMarume(Kjb.Jj(ikA, 0, j), 0.000001, 0)
                    End If

                    ' Se takes |Ms|, so the sign of Ms only steers cover, limits and C0, not the
                    ' stress value.
                    Kjb.Se(ikA, 0, j) = funSse(Math.Abs(Kjb.Ms(ikA, 0, j)), Kjb.Tas(ikA, 0, j), Kjb.Jj(ikA, 0, j), Kjb.dB(ikA, 0, j))
                    If Marume_Sw = 1 Then
                        Kjb.Se(ikA, 0, j) = funMarume(Kjb.Se(ikA, 0, j), 0.001, 0)
                    End If

                    '//////  2013 追加 ///////////////////////////////////////
                    Kjb.Ef(ikA, 0, j) = 0.0#
                    'CAR= car/EIS あらかじめEAi()に入れときました。用は v
                    Kjb.Ef(ikA, 0, j) = LB.EFai(1)

                    '2013 追加　SW分け
                    If LB.示方Sw = 0 And LB.K2007Sw = 0 Then
                        '//////  2013 追加 ///////////////////////////////////////

                        Kjb.Ww(ikA, 0, j) = funW(Kjb.K1(ikA, 0, j), _
                                                 Kjb.cc(ikA, 0, j), _
                                                 Kjb.Cf(ikA, 0, j), _
                                                 Kjb.Fi(ikA, 0, j), _
                                                 Kjb.Se(ikA, 0, j), _
                                                 LB.Es, Kjb.Ef(ikA, 0, j))

                    Else
                        '2013示方 追加　常時か否か！
                        'Aug/06/2014
                        Dim x As Object
                        ' Unless both LB.示方Sw and LB.K2007Sw are 0, funW2 is used instead of funW,
                        ' with K2 = 15/(x + 20) + 0.7 and x = Fck / GmC(1,0). E.g. Fck 24 with a
                        ' factor of 1.0 gives 15/44 + 0.7 = 1.041 after rounding.
                        x = LB.Fck / LB.GmC(1, 0)                       ''''2013コンクリートの材料係数　追加（この判定）
                        Kjb.K2(ikA, 0, j) = 15 / (x + 20) + 0.7         ''''追加
                        If Marume_Sw = 1 Then
                            Kjb.K2(ikA, 0, j) = funMarume(Kjb.K2(ikA, 0, j), 0.001, 0)
                        End If
                        '
                        Kjb.Nn(ikA, 0, j) = 1
                        ' Nn is fixed at 1, so K3 = 5·3/15 = 1.0.
                        Kjb.K3(ikA, 0, j) = 5 * (Kjb.Nn(ikA, 0, j) + 2) / (7 * Kjb.Nn(ikA, 0, j) + 8)     ''''追加
                        If Marume_Sw = 1 Then
                            Kjb.K3(ikA, 0, j) = funMarume(Kjb.K3(ikA, 0, j), 0.001, 0)
                        End If
                        '
                        Kjb.Ww(ikA, 0, j) = funW2(Kjb.K1(ikA, 0, j), _
                                                Kjb.cc(ikA, 0, j), _
                                                Kjb.Cf(ikA, 0, j), _
                                                Kjb.Fi(ikA, 0, j), _
                                                Kjb.Se(ikA, 0, j), _
                                                LB.Es, Kjb.Ef(ikA, 0, j), Kjb.K2(ikA, 0, j), Kjb.K3(ikA, 0, j))
                    End If
                    If Marume_Sw = 1 Then
                        Kjb.Ww(ikA, 0, j) = funMarume(Kjb.Ww(ikA, 0, j), 0.000001, 0)
                    End If
                    '
                    If LB.NFhk = 0 Then
                        ' Limit factor Ks: with LB.NFhk = 0 a positive Ms uses Wlim(0) and
                        ' anything else Wlim(1). The other branch mirrors the cover split above,
                        ' so the pairing of cover and limit holds in every case.
                        If Kjb.Ms(ikA, 0, j) > 0 Then
                            Kjb.Ks(ikA, 0, j) = LB.Wlim(0)
                        Else
                            Kjb.Ks(ikA, 0, j) = LB.Wlim(1)
                        End If
                    Else
                        If j = 0 Then
                            If Kjb.Ms(ikA, 0, j) >= 0 Then
                                Kjb.Ks(ikA, 0, j) = LB.Wlim(1)
                            Else
                                Kjb.Ks(ikA, 0, j) = LB.Wlim(0)
                            End If
                        Else
                            If Kjb.Ms(ikA, 0, j) > 0 Then
                                Kjb.Ks(ikA, 0, j) = LB.Wlim(1)
                            Else
                                Kjb.Ks(ikA, 0, j) = LB.Wlim(0)
                            End If
                        End If
                    End If
                    ' Allowable width wm = cc·Ks, e.g. a cover of 7 and a factor of 0.005 give
                    ' 0.035.
                    Kjb.wm(ikA, 0, j) = Kjb.cc(ikA, 0, j) * Kjb.Ks(ikA, 0, j)

                    If Marume_Sw = 1 Then
                        Kjb.wm(ikA, 0, j) = funMarume(Kjb.wm(ikA, 0, j), 0.000001, 0)
                    End If
                    '
                    If Kjb.Ww(ikA, 0, j) < 0.000001 Then                    'Dec/04/2009
                        ' A computed width below 1e-6 passes as OK; otherwise OK needs wm ≥ Ww.
                        Kjb.Js(ikA, 0, j) = "OK"
                    Else
                        If Kjb.wm(ikA, 0, j) >= Kjb.Ww(ikA, 0, j) Then
                            Kjb.Js(ikA, 0, j) = "OK"
                        Else
                            Kjb.Js(ikA, 0, j) = "OUT"
                        End If
                    End If

                    ' This check runs only with LB.示方Sw = 1. WL uses Es scaled by 1000, dd takes
                    ' Ww and wm scaled by 10, and Cd takes cc scaled by 10. HNT = GiA(1,0)·Cd/Clim
                    ' is then judged against 1.
                    If LB.示方Sw = 1 Then                '’2012 追加　SWil
                        ''''表にはいる項目　鉄筋　'追加 Nov/02/2012
                        Kjb.WL(ikA, 0, j) = funWL(Kjb.Se(ikA, 0, j), LB.Es * 1000.0#, Kjb.Ef(ikA, 0, j))
                        If Marume_Sw = 1 Then
                            Kjb.WL(ikA, 0, j) = funMarume(Kjb.WL(ikA, 0, j), 0.000001, 0)
                        End If

                        Kjb.dd(ikA, 0, j) = funDd(LB.GmC(1, 0), LB.Dk, Kjb.WL(ikA, 0, j), Kjb.Ww(ikA, 0, j) * 10.0#, Kjb.wm(ikA, 0, j) * 10.0#, LB.D0)
                        If Marume_Sw = 1 Then
                            Kjb.dd(ikA, 0, j) = funMarume(Kjb.dd(ikA, 0, j), 0.001, 0)
                        End If
                        '
                        If LB.NFhk = 0 Then
                            If Kjb.Ms(ikA, 0, j) > 0 Then
                                Kjb.C0(ikA, 0, j) = LB.C0(3)
                            Else
                                Kjb.C0(ikA, 0, j) = LB.C0(2)
                            End If
                        Else
                            If j = 0 Then
                                If Kjb.Ms(ikA, 0, j) >= 0 Then
                                    Kjb.C0(ikA, 0, j) = LB.C0(2)
                                Else
                                    Kjb.C0(ikA, 0, j) = LB.C0(3)
                                End If
                            Else
                                If Kjb.Ms(ikA, 0, j) > 0 Then
                                    Kjb.C0(ikA, 0, j) = LB.C0(2)
                                Else
                                    Kjb.C0(ikA, 0, j) = LB.C0(3)
                                End If
                            End If
                        End If
                        Kjb.Cd(ikA, 0, j) = funCd(LB.Gcl, Kjb.C0(ikA, 0, j), Kjb.cc(ikA, 0, j) * 10.0#, Kjb.dd(ikA, 0, j), LB.T_)
                        If Marume_Sw = 1 Then
                            Kjb.Cd(ikA, 0, j) = funMarume(Kjb.Cd(ikA, 0, j), 0.001, 0)
                        End If
                        '
                        Kjb.HNT(ikA, 0, j) = LB.GiA(1, 0) * Kjb.Cd(ikA, 0, j) / LB.Clim
                        If Marume_Sw = 1 Then
                            Kjb.HNT(ikA, 0, j) = funMarume(Kjb.HNT(ikA, 0, j), 0.000001, 0)
                        End If
                        '
                        If Kjb.HNT(ikA, 0, j) <= 1 Then
                            ' E.g. Cd 0.8, a factor of 1.0 and Clim 1.2 give about 0.667, which is
                            ' OK.
                            Kjb.JION(ikA, 0, j) = "OK"
                        Else
                            Kjb.JION(ikA, 0, j) = "OUT"
                        End If
                    End If

                    ' 2007_SCCV_ID
                    If LB.K2007Sw = 1 Then                                                         ''2013初期値はオン
                        ' With LB.K2007Sw = 1, the concrete stress from |Ms|, Kk, Jj, B and dB is
                        ' factored by GiA(1,0) and compared with 0.4·Fck; e.g. Fck 24 gives a
                        ' limit of 9.6. SC_HV records 0 for OK and 2 for OUT next to the text
                        ' verdict.
                        Kjb.SC_V(ikA, 0, j) = funSdc(Math.Abs(Kjb.Ms(ikA, 0, j)), Kjb.Kk(ikA, 0, j), Kjb.Jj(ikA, 0, j), Kjb.B(ikA, 0, j), Kjb.dB(ikA, 0, j))
                        If Marume_Sw = 1 Then
                            Kjb.SC_V(ikA, 0, j) = funMarume(Kjb.SC_V(ikA, 0, j), 0.1, 0)
                        End If

                        Kjb.SC_GV(ikA, 0, j) = LB.GiA(1, 0) * Kjb.SC_V(ikA, 0, j)
                        If Marume_Sw = 1 Then
                            Kjb.SC_GV(ikA, 0, j) = funMarume(Kjb.SC_GV(ikA, 0, j), 0.1, 0)
                        End If
                        Kjb.SC_4Fck(ikA, 0, j) = 0.4 * LB.Fck

                        If Kjb.SC_GV(ikA, 0, j) <= Kjb.SC_4Fck(ikA, 0, j) Then
                            Kjb.SC_HV(ikA, 0, j) = 0
                            Kjb.SC_HS(ikA, 0, j) = "OK"
                        Else
                            Kjb.SC_HV(ikA, 0, j) = 2
                            Kjb.SC_HS(ikA, 0, j) = "OUT"
                        End If
                    End If

                    ' ikA advances only for examined steps.
                    ikA = ikA + 1
                End If                                          ' i＝1のルーチン
            Next i
        Next j

    End Sub
#End Region

#Region "コンクリートのせん断"
    ''' <summary>
    ''' Shear check for each slot ikA, sign slot k, case m (0 normal, 1 seismic) and kind j. j = 0
    ''' compares |Ve| with Vcd, using Zr.fcd(m). j = 1 compares |Vs| with 0.7·Vcd, using Zr.fcdb.
    ''' The pair m = 1, j = 1 is skipped, which matches Vs existing only for case 0. It needs dB, pw
    ''' and B from CompMud_Tei.
    ''' </summary>
    Public Sub CompVcd_Tei()
        Dim i, k, j, m As Integer
        Dim vd, vcd As Double                  ' 曲げの設計せん断力 vd. コンのせん断抵抗
        '
        Dim B(2, 2) As Double
        ' Factor table indexed (j, m) from LB.GbC. Entry (1,1) stays 0 and is never read, because
        ' that pair is skipped.
        B(0, 0) = LB.GbC(0, 0)              ' 0:常時 1:地震時
        B(0, 1) = LB.GbC(0, 1)
        B(1, 0) = LB.GbC(1, 0)
        For k = 0 To 1
            If LB.NFhk = 0 And k = 1 Then
                Exit For
            End If
            Dim ikA As Integer
            ikA = 0
            For i = 0 To 2
                If LB.検討底版 = 0 And i = 1 Then
                Else
                    For j = 0 To 1                                  ' j=1 曲げ正・負
                        For m = 0 To 1
                            If m = 1 And j = 1 Then
                            Else
                                ' BTd depends on dB, BTp on pw with a second argument of 0, and
                                ' BTn is called with the fixed arguments (0, 1, 0).
                                Kjb.BTd(ikA, m, k, j) = funBTd(Kjb.dB(ikA, m, k))
                                Kjb.BTp(ikA, m, k, j) = funBTp(Kjb.pw(ikA, m, k), 0)
                                Kjb.BTn(ikA, m, k, j) = funBTn(0, 1, 0)
                                If Marume_Sw = 1 Then
                                    Kjb.BTd(ikA, m, k, j) = funMarume(Kjb.BTd(ikA, m, k, j), 0.001, 0)
                                    Kjb.BTp(ikA, m, k, j) = funMarume(Kjb.BTp(ikA, m, k, j), 0.001, 0)
                                    Kjb.BTn(ikA, m, k, j) = funMarume(Kjb.BTn(ikA, m, k, j), 0.001, 0)
                                End If
                                '
                                If j = 0 Then
                                    Kjb.Fvcd(ikA, m, k, j) = funFvcd(Zr.fcd(m))
                                Else
                                    Kjb.Fvcd(ikA, m, k, j) = funFvcd(Zr.fcdb)
                                End If
                                If Marume_Sw = 1 Then
                                    Kjb.Fvcd(ikA, m, k, j) = funMarume(Kjb.Fvcd(ikA, m, k, j), 0.001, 0)
                                End If
                                ' Vcd combines the three coefficients with Fvcd, the width, dB and
                                ' the factor B(j, m).
                                Kjb.Vcd(ikA, m, k, j) = funVcd(Kjb.BTd(ikA, m, k, j), Kjb.BTp(ikA, m, k, j), Kjb.BTn(ikA, m, k, j), Kjb.Fvcd(ikA, m, k, j), Kjb.B(ikA, m, k), Kjb.dB(ikA, m, k), B(j, m))
                                If Marume_Sw = 1 Then
                                    Kjb.Vcd(ikA, m, k, j) = funMarume(Kjb.Vcd(ikA, m, k, j), 0.001, 0)
                                End If
                                '
                                If j = 0 Then                                           '  底面からの距離
                                    ' vd is the absolute shear, so the sign slot only selects
                                    ' which shear value gets checked. For j = 1, a Vcd of 100
                                    ' becomes 70, and a Vd of 56 then gives a ratio of 0.8, OK.
                                    vd = Math.Abs(Kjb.Ve(ikA, m, k))
                                    vcd = Kjb.Vcd(ikA, m, k, j)
                                Else
                                    vd = Math.Abs(Kjb.Vs(ikA, m, k))
                                    vcd = (Kjb.Vcd(ikA, m, k, j)) * 0.7
                                    If Marume_Sw = 1 Then
                                        vcd = funMarume(vcd, 0.001, 0)
                                    End If
                                End If
                                ' Vd is factored by LB.GiA(j, m).
                                Kjb.Vd(ikA, m, k, j) = vd * LB.GiA(j, m)
                                '
                                If vcd < 0.000001 Then
                                    ' A capacity below 1e-6 gives a ratio of 0 and a blank verdict
                                    ' instead of a division.
                                    Kjb.VdVcd(ikA, m, k, j) = 0                'Dec/15/2009
                                Else
                                    Kjb.VdVcd(ikA, m, k, j) = Kjb.Vd(ikA, m, k, j) / vcd
                                    Kjb.VdVcd(ikA, m, k, j) = funMarume(Kjb.VdVcd(ikA, m, k, j), 0.001, 2)
                                End If
                                '
                                If Kjb.VdVcd(ikA, m, k, j) = 0 Then
                                    Kjb.JAS(ikA, m, k, j) = "   "
                                Else
                                    If Kjb.VdVcd(ikA, m, k, j) <= 1 Then
                                        Kjb.JAS(ikA, m, k, j) = "OK"
                                    Else
                                        Kjb.JAS(ikA, m, k, j) = "OUT"
                                    End If
                                End If
                            End If
                        Next m
                    Next j
                    ikA = ikA + 1
                End If
            Next i
        Next k
    End Sub
#End Region


    '１２．４．２５
    Public Function CountDosou() As Integer

        ' Number of soil layers in use: 1, or 2 when LB.土圧B層 is set, or 3 when LB.土圧C層 is also
        ' set; C without B still gives 1. GetNDH uses the result to decide which layer ends on the
        ' slab top.
        CountDosou = 1                  '標準土圧（受働）を一段計算
        If LB.土圧B層 Then
            CountDosou = 2              '常時背面土圧の他に底版上載水がある
            If LB.土圧C層 Then
                CountDosou = 3          '地震時背面土圧の他に底版上載水がある
            End If

        End If
    End Function

    '///  2013  ///////////////////////////////////////////////////////////////////


    '１２．４．２５
    Public Function CalUraTuti(ByVal DH As Double, ByVal RWL As Double, ByVal n As Integer, ByVal UeSw As Integer, ByRef DHaba As Double, ByRef Dtan As Double) As Double
        ' Returns the negated soil load −DHaba·Dtan for layer n and passes the depth and unit
        ' weight back by reference. Gamma holds the layer's three unit weights: below normal
        ' water, design normal and design seismic. Any n other than 1 or 2 uses layer 3.
        Dim Gamma(2) As Double

        If n = 1 Then
            Gamma(0) = LB.単重(ekj_土質.etd第1層_常水以下)
            Gamma(1) = LB.単重(ekj_土質.etd第1層_設計常時)
            Gamma(2) = LB.単重(ekj_土質.etd第1層_設計地震時)
        ElseIf n = 2 Then
            Gamma(0) = LB.単重(ekj_土質.etd第2層_常水以下)
            Gamma(1) = LB.単重(ekj_土質.etd第2層_設計常時)
            Gamma(2) = LB.単重(ekj_土質.etd第2層_設計地震時)
        Else
            Gamma(0) = LB.単重(ekj_土質.etd第3層_常水以下)
            Gamma(1) = LB.単重(ekj_土質.etd第3層_設計常時)
            Gamma(2) = LB.単重(ekj_土質.etd第3層_設計地震時)
        End If
        ' With UeSw = 1, the depth comes from GetDHaba and the below-water unit weight is used.
        If UeSw = 1 Then
            DHaba = GetDHaba(DH, RWL, n, UeSw)
            Dtan = Gamma(0)
        Else                    '   Sw = 0 Tei
            ' Otherwise the depth runs from the layer bottom up to the lower of DH and RWL, and is
            ' 0 when RWL does not exceed the bottom. E.g. DH 5, RWL 3 and a bottom of 1 give 2;
            ' with a unit weight of 18 the result is −36.
            If RWL > GetNDH(DH, n) Then
                If RWL > DH Then
                    DHaba = DH - GetNDH(DH, n)
                Else
                    DHaba = RWL - GetNDH(DH, n)
                End If
            Else
                DHaba = 0
            End If
            ' The design normal weight is used when LB.設計手法 is 長期 or LB.GnTei is False; otherwise
            ' the seismic one is used.
            If LB.設計手法 = enc設計手法.長期 Or LB.GnTei = False Then
                Dtan = Gamma(1)
            Else
                Dtan = Gamma(2)
            End If

        End If
        CalUraTuti = -DHaba * Dtan

    End Function
    '１２．４．２５
    Public Function GetDHaba(ByVal DH As Double, ByVal RWL As Double, ByVal n As Integer, ByVal USw As Integer)
        ' Layer thickness for n. With USw = 1 and DH ≥ RWL, it is the part from the higher of RWL
        ' and the layer bottom up to DH: DH 5, RWL 3 and a bottom of 1 give 2, and RWL 0.5 gives
        ' 4. With USw = 0 and DH ≤ RWL, it is DH minus the bottom. No return type is declared, so
        ' the result is an Object.
        Dim NDH As Double

        NDH = GetNDH(DH, n)
        If DH >= RWL And USw = 1 Then
            If NDH <= RWL Then
                GetDHaba = DH - RWL
            Else
                GetDHaba = DH - NDH
            End If
        ElseIf DH <= RWL And USw = 0 Then
            GetDHaba = DH - NDH
        End If
        ' Results below 0.0001 are clamped to 0, including negative ones when DH lies under the
        ' layer bottom.
        If GetDHaba < 0.0001 Then
            GetDHaba = 0
        End If
    End Function

    ''' <summary>
    ''' Bottom elevation of layer n. The test against CountDosou comes first, so the last layer in
    ''' use, and layer 3 in every case, ends on the slab top (installation elevation plus
    ''' thickness). E.g. with one layer, n = 1 returns the slab top, not boundary 1. Any other n
    ''' returns the Double default of 0.
    ''' </summary>
    Public Function GetNDH(ByVal DH As Double, ByVal n As Integer) As Double
        If n = CountDosou() Or n = 3 Then
            GetNDH = LB.形状標高(ehk据付高) + LB(enm寸法.esz底版厚)
        ElseIf n = 1 Then
            GetNDH = LB.形状標高(ehk裏込土境界線1)          ''一段目のとき
        ElseIf n = 2 Then
            GetNDH = LB.形状標高(ehk裏込土境界線2)          '二段目のとき
        End If
    End Function

    '1222.3.2

    '１２．４．２５
    Public Function Cal_TeiJ(ByRef Tan As Double) As Double                    ''１２．１０．３１変更
        ' Slab weight per unit area = unit weight × thickness, with the unit weight also returned
        ' in Tan. With LB.設計手法 = 長期 or LB.GnTei False, LB.盤重 is used unless the normal tide is at
        ' or below the installation elevation, in which case the reinforced-concrete weight
        ' replaces it. In the other case the reinforced-concrete weight is always used. E.g. 24.5
        ' and a thickness of 0.8 give 19.6.
        If LB.設計手法 = enc設計手法.長期 Or LB.GnTei = False Then
            Tan = LB.盤重
            If LB.潮位(etd潮位.常時) <= LB.形状標高(ehk据付高) Then
                Tan = LB.単重(ekj_土質.etd鉄筋コンクリート)
            End If
        Else
            Tan = LB.単重(ekj_土質.etd鉄筋コンクリート)
        End If
        Cal_TeiJ = Tan * LB(enm寸法.esz底版厚)
    End Function

    ''' <summary>
    ''' Holds the intermediate and result arrays of the slab check. The arrays are Nothing until ini
    ''' runs. The three-index arrays are indexed (slot, case, sign); the Comp routines fill slots 0
    ''' to 3 for loads and 0 to 2 for checks.
    ''' </summary>
    Public Structure teiban_kajyu
        '
        '   底版の荷重
        Public DX() As Double
        Public D1() As Double
        Public D2() As Double
        ''' <summary>
        ''' Read as a load term in CompKja_Tei's combinations, indexed (slot, case).
        ''' </summary>
        Public D3(,) As Double
        Public D4(,) As Double
        Public D4H(,,) As Double
        Public D4T(,,) As Double
        '   底版輪
        Public wF(,) As Double
        ''' <summary>
        ''' Load terms indexed (slot, case). wF is the exception: its column 1 holds a height and
        ''' column 0 the load.
        ''' </summary>
        Public wA(,) As Double
        Public Dv(,) As Double
        Public Df(,) As Double
        Public Pu(,) As Double
        Public RA(,) As Double
        '   曲げモーメント
        Public Phou() As Integer                        ' H0 0自重を考慮する場合
        ''' <summary>
        ''' Combined loads per slot. Pe column 0 is the normal case and column 1 the seismic case,
        ''' while Ps uses column 0 only. Phou records 1 when the negative-sum factor row was used.
        ''' </summary>
        Public Pe(,) As Double
        Public Ps(,) As Double
        ''' <summary>
        ''' Moments and shears indexed (slot, case, sign). Sign slot 0 takes the positive value and
        ''' slot 1 the negative one.
        ''' </summary>
        Public Me_(,,) As Double                            ' 2013 M foke ’MをMe_に
        Public Ms(,,) As Double
        Public Ve(,,) As Double
        Public Vs(,,) As Double
        '
        Public B(,,) As Double
        Public h(,,) As Double              ' 厚さ
        Public dA(,,) As Double              ' dA
        Public dB(,,) As Double              ' dB
        Public Tas(,,) As Double
        Public pw(,,) As Double
        Public Mud(,,) As Double            ' 鉄筋曲げ耐力
        Public Md(,,) As Double             ' M
        Public MdMud(,,) As Double          ' 照査
        Public Jd(,,) As String             ' 照査　JU
        ''' <summary>
        ''' Bar codes per (slot, sign), passed to 鉄筋径. When Tk2 is 0, Fi is taken from Tk1 alone.
        ''' </summary>
        Public Tk1(,) As Integer                 ' 鉄筋本数
        Public Tk2(,) As Integer                 ' 鉄筋本数２
        Public Tpt(,) As Double             ' 鉄筋量
        ' それの継ぎ手箇所のひび荷
        '///////////////////////////ここから
        'K1                             '   K1 部材の表面処理に関する係数 PCの場合 2.0
        Public K1(,,) As Double
        Public K2(,,) As Double
        Public K3(,,) As Double
        Public Nn(,,) As Integer
        Public cc(,,) As Double
        Public Cf(,,) As Double
        Public Fi(,,) As Double
        Public Kk(,,) As Double
        Public Jj(,,) As Double
        Public Se(,,) As Double
        Public Ef(,,) As Double
        Public Ww(,,) As Double
        Public Ks(,,) As Double
        Public wm(,,) As Double
        Public Js(,,) As String
        '///////////////////////////ここまで
        Public BTd(,,,) As Double
        ''' <summary>
        ''' The shear arrays add a fourth index for kind j (0 with Ve, 1 with Vs) after (slot, case,
        ''' sign).
        ''' </summary>
        Public BTp(,,,) As Double
        Public BTn(,,,) As Double
        Public Fvcd(,,,) As Double
        Public Vcd(,,,) As Double
        Public Vd(,,,) As Double
        Public VdVcd(,,,) As Double      '配列作るとき
        Public JAS(,,,) As String
        ''' <summary>
        ''' Text verdicts hold "OK" or "OUT", a blank of three spaces where a ratio was 0, or ""
        ''' where no check was made.
        ''' </summary>
        Public JION(,,) As String
        Public HNT(,,) As Double        'Jul/19/2012　追加
        Public Cd(,,) As Double
        Public dd(,,) As Double
        Public WL(,,) As Double
        Public C0(,,) As Double '2013追加 ColdK = LB.Nd * Cold0 * (cc + Cf / 2) / dd

        Public SC_HS(,,) As String      '/Jul/04/2012
        Public SC_HV(,,) As Double

        Public SC_V(,,) As Double      '2013　SCV修正
        Public SC_GV(,,) As Double      '2013　SCV修正
        Public SC_4Fck(,,) As Double      '2013　SCV修正

        ''' <summary>
        ''' Allocates every array with fixed bounds and resets it. The string arrays are set to ""
        ''' rather than left as Nothing. It has to be called on Kjb before any Comp routine, and
        ''' again to clear earlier results.
        ''' </summary>
        Public Sub ini()
            ReDim DX(8)                               ' 各段の土圧
            ReDim D1(8)                               ' 各段の土圧
            ReDim D2(8)                               ' 各段の土圧
            Dim i As Integer
            For i = 0 To 8
                DX(i) = 0
                D1(i) = 0
                D2(i) = 0
            Next i
            ReDim D3(8, 2)
            ReDim D4(8, 2)
            Dim j As Integer
            For i = 0 To 8
                For j = 0 To 2
                    D3(i, j) = 0
                    D4(i, j) = 0
                Next j
            Next i
            ReDim D4H(8, 2, 1)
            ReDim D4T(8, 2, 1)
            Dim k As Integer
            For i = 0 To 8
                For j = 0 To 2
                    For k = 0 To 1
                        D4H(i, j, k) = 0
                        D4T(i, j, k) = 0
                    Next k
                Next j
            Next i

            ReDim wA(8, 2)
            ReDim wF(8, 2)
            ReDim Dv(8, 2)
            ReDim Df(8, 2)
            ReDim Pu(8, 2)
            ReDim RA(8, 2)
            For i = 0 To 8
                For j = 0 To 2
                    wF(i, j) = 0
                    wA(i, j) = 0
                    Dv(i, j) = 0
                    Df(i, j) = 0
                    Pu(i, j) = 0
                    RA(i, j) = 0
                Next
            Next

            ReDim Phou(8)
            ' Phou is reset using its own length, which is 9 after the ReDim.
            For i = 0 To Phou.Length - 1
                Phou(i) = 0
            Next

            ' CompKja_Tei fills only columns 0 and 1 of Pe and column 0 of Ps.
            ReDim Pe(8, 4)
            ReDim Ps(8, 4)
            For i = 0 To 8
                For j = 0 To 4
                    Pe(i, j) = 0
                    Ps(i, j) = 0
                Next j
            Next i
            '
            ReDim Me_(8, 4, 2)
            ReDim Ms(8, 4, 2)                               ' Mss mae
            ReDim Ve(8, 4, 2)
            ReDim Vs(8, 4, 2)
            '
            ReDim B(8, 4, 2)
            ReDim h(8, 4, 2)
            ReDim dA(8, 4, 2)
            ReDim dB(8, 4, 2)
            ReDim Tas(8, 4, 2)
            ReDim pw(8, 4, 2)
            ReDim Mud(8, 4, 2)
            ReDim Md(8, 4, 2)
            ReDim MdMud(8, 4, 2)
            ReDim Jd(8, 4, 2)                                ' 照査 4/6
            For i = 0 To 8
                For j = 0 To 4
                    For k = 0 To 2
                        Me_(i, j, k) = 0
                        Ms(i, j, k) = 0
                        Ve(i, j, k) = 0
                        Vs(i, j, k) = 0
                        '
                        B(i, j, k) = 0
                        h(i, j, k) = 0
                        dA(i, j, k) = 0
                        dB(i, j, k) = 0
                        Tas(i, j, k) = 0
                        pw(i, j, k) = 0
                        Mud(i, j, k) = 0
                        Md(i, j, k) = 0
                        MdMud(i, j, k) = 0
                        Jd(i, j, k) = ""
                    Next k
                Next j
            Next i

            ReDim Tk1(8, 2)
            ReDim Tk2(8, 2)
            ReDim Tpt(8, 2)
            For i = 0 To 8
                For j = 0 To 2
                    Tk1(i, j) = 0
                    Tk2(i, j) = 0
                    Tpt(i, j) = 0
                Next j
            Next i

            ReDim K1(8, 4, 2)
            ReDim K2(8, 4, 2)
            ReDim K3(8, 4, 2)
            ReDim Nn(8, 4, 2)
            ReDim cc(8, 4, 2)
            ReDim Cf(8, 4, 2)
            ReDim Fi(8, 4, 2)
            ReDim Kk(8, 4, 2)
            ReDim Jj(8, 4, 2)
            ReDim Se(8, 4, 2)
            ReDim Ef(8, 4, 2)                               '追加
            ReDim Ww(8, 4, 2)
            ReDim Ks(8, 4, 2)
            ReDim wm(8, 4, 2)
            ReDim Js(8, 4, 2)
            For i = 0 To 8
                For j = 0 To 4
                    For k = 0 To 2
                        K1(i, j, k) = 0
                        K2(i, j, k) = 0
                        K3(i, j, k) = 0
                        Nn(i, j, k) = 0
                        cc(i, j, k) = 0
                        Cf(i, j, k) = 0
                        Fi(i, j, k) = 0
                        Kk(i, j, k) = 0
                        Jj(i, j, k) = 0
                        Se(i, j, k) = 0
                        Ef(i, j, k) = 0
                        Ww(i, j, k) = 0
                        Ks(i, j, k) = 0
                        wm(i, j, k) = 0
                        Js(i, j, k) = ""
                    Next k
                Next j
            Next i



            ' The shear arrays run only 0 to 4 in the first index; ikA in CompVcd_Tei reaches at
            ' most 2.
            ReDim BTd(4, 2, 2, 2)
            ReDim BTp(4, 2, 2, 2)
            ReDim BTn(4, 2, 2, 2)
            ReDim Fvcd(4, 2, 2, 2)
            ReDim Vcd(4, 2, 2, 2)
            ReDim Vd(4, 2, 2, 2)
            ReDim VdVcd(4, 2, 2, 2)
            ReDim JAS(4, 2, 2, 2)
            Dim q As Integer
            For i = 0 To 4
                For j = 0 To 2
                    For k = 0 To 2
                        For q = 0 To 2
                            BTd(i, j, k, q) = 0
                            BTp(i, j, k, q) = 0
                            BTn(i, j, k, q) = 0
                            Fvcd(i, j, k, q) = 0
                            Vcd(i, j, k, q) = 0
                            Vd(i, j, k, q) = 0
                            VdVcd(i, j, k, q) = 0
                            JAS(i, j, k, q) = ""
                        Next q
                    Next k
                Next j
            Next i

            ReDim JION(8, 4, 2)
            ReDim HNT(8, 4, 2)
            ReDim Cd(8, 4, 2)
            ReDim dd(8, 4, 2)
            ReDim WL(8, 4, 2)
            For i = 0 To 8
                For j = 0 To 4
                    For k = 0 To 2
                        JION(i, j, k) = ""
                        HNT(i, j, k) = 0
                        Cd(i, j, k) = 0
                        dd(i, j, k) = 0
                        WL(i, j, k) = 0
                    Next k
                Next j
            Next i

            ReDim C0(8, 4, 2)
            ReDim SC_HS(8, 4, 2)
            ReDim SC_HV(8, 4, 2)
            ReDim SC_V(8, 4, 2)
            ReDim SC_GV(8, 4, 2)
            ReDim SC_4Fck(8, 4, 2)
            For i = 0 To 8
                For j = 0 To 4
                    For k = 0 To 2
                        C0(i, j, k) = 0
                        SC_HS(i, j, k) = ""
                        SC_HV(i, j, k) = 0      '初期値　
                        SC_V(i, j, k) = 0
                        SC_GV(i, j, k) = 0
                        SC_4Fck(i, j, k) = 0
                    Next k
                Next j
            Next i
        End Sub
    End Structure

End Module
