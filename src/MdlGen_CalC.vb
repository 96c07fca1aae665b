' Computes loads, bending moments and shears on a slab section and checks them against capacities,
' keeping every input and result in the module field Kjc. CompKja_Fuc turns ground reaction, self
' weight and uplift into end-point load intensities, then into cantilever moments Me_ and Ms and
' shears SA and SB. CompMud_Fuc combines Me_ with the bar sizes Tk1, Tk2 and pitch Tpt to get
' effective depth, steel area, steel ratio and the moment verdict Jd. CompW_Fuc reuses Tas(0),
' pw(0) and dB(0) to check crack width under Ms(0), and CompVcd_Fuc reuses dA(0), Tas(0), B(0) and
' the moments and shears to set the shear verdicts JAS. Kjc.ini must run first, CompKja_Fuc and
' then CompMud_Fuc must precede the other two, and when Marume_Sw is 1 most intermediate values
' pass through funMarume before the next step reads them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module MdlGen_CalC
    '************************************************************************************************
    '　機能：フーチング強度計算
    Public Kjc As fuching_kajyu       ''  フーチング荷重計算結果構造体:Kjc

    ''' <summary>
    ''' Fills DX, D1, RA, Pu, Pe, Ps, the moments Me_ and Ms and the shears SA and SB. The moment
    ''' formula below treats the slab as a cantilever of length l1 whose checked section is at x =
    ''' l1 and whose free end is at x = 0.
    ''' </summary>
    Public Sub CompKja_Fuc()

        Dim i1, i2 As Integer
        Dim l1, w1 As Double   'フーチング長さ、巾
        Dim h1 As Double
        Dim Flr As Double      '底板上面から杭上端の距離
        Dim A As Double
        Dim p1, p2 As Double        '係数
        Dim N1 As Double        '杭本数
        Dim B1_ As Double       '底版幅
        Dim X1 As Double        '杭中心からの距離
        Dim Mo_ As Double       'モーメント
        Dim Qo As Double        'せん断力
        Dim X2 As Double
        Dim Xo As Double
        Dim vo, ho As Double
        Dim ms, Qs As Double

        '***************************************************************************************************
        'フーチングの応力計算
        '***************************************************************************************************
        Dim KJ_P(10) As CPoint
        For i1 = 0 To KJ_P.Length - 1
            KJ_P(i1) = New CPoint()
        Next i1
        l1 = LB(enm寸法.eszフーチング長)
        w1 = 0
        ' l1 and h1 both take the slab length, so the two evaluation points are the ends x = 0 and
        ' x = l1.
        h1 = LB(enm寸法.eszフーチング長)
        Kjc.DX(0) = w1
        Kjc.DX(1) = h1
        '地盤反力度σ0:σ1
        Kjc.RA(0, 0) = LB.地盤反力(w1, enm荷重.ekj常時)
        ' Ground reaction intensity at both ends for the 常時 (column 0) and 地震時 (column 1) cases;
        ' these are the terms that D1 and Pu work against in Pe and Ps.
        Kjc.RA(1, 0) = LB.地盤反力(h1, enm荷重.ekj常時)
        Kjc.RA(0, 1) = LB.地盤反力(w1, enm荷重.ekj地震時)
        Kjc.RA(1, 1) = LB.地盤反力(h1, enm荷重.ekj地震時)
        'フーチング底板重量σ2
        A = LB.盤重
        ' The unit weight A defaults to LB.盤重 and switches to LB.単重(1) when the third 潮位 entry is
        ' at or below the 据付高 elevation.
        If LB.潮位(2) <= LB.形状標高(enm標高.ehk据付高) Then
            A = LB.単重(1)
        End If
        ' Self weight is unit weight times thickness, stored negative so it subtracts from the
        ' reaction; e.g. A = 20 and thickness 1.5 give D1(0) = -30.
        Kjc.D1(0) = -A * LB(enm寸法.eszフーチング厚)
        '最大
        If LB.形状種類 = enm支持条件.ekjフーチング Then
            ' At x = l1 the フーチング shape adds the haunch to the thickness, ekjパイルベント形式 uses the
            ' thickness alone, and any other 形状種類 leaves D1(1) as it was.
            Kjc.D1(1) = -A * (LB(enm寸法.eszフーチング厚) + LB(enm寸法.eszフーチングハンチ))
        ElseIf LB.形状種類 = enm支持条件.ekjパイルベント形式 Then
            Kjc.D1(1) = -A * LB(enm寸法.eszフーチング厚)
        End If
        If Marume_Sw = 1 Then
            Kjc.D1(0) = funMarume(Kjc.D1(0), 0.001, 0)
            Kjc.D1(1) = funMarume(Kjc.D1(1), 0.001, 0)
        End If
        '揚圧力σ3
        Kjc.Pu(0, 0) = 0     'F25_引抜時
        ' Uplift stays zero unless 揚圧力考慮G is True, and even then only column 0 is filled, so the
        ' 地震時 totals never carry uplift.
        Kjc.Pu(1, 0) = 0     'G25_引抜時
        Kjc.Pu(0, 1) = 0     'F25_地震時標準
        Kjc.Pu(1, 1) = 0     'G25_地震時標準
        If LB.揚圧力考慮G = True Then
            Kjc.Pu(0, 0) = -LB.揚圧力G(w1)
            Kjc.Pu(1, 0) = -LB.揚圧力G(h1)
        End If

        '-------------------------------------------------------------------
        '常時
        '全荷重Ｐe_F24_フーチング前方、Ｐe_G24_フーチング後方'
        Kjc.Pe(0, 0) = LB.GfJ(0, 0) * Kjc.D1(0) + LB.GfH(0, 0) * Kjc.RA(0, 0) + LB.GfPu(0, 0) * Kjc.Pu(0, 0)
        ' Together with the line above, Pe(i, 0) is GfJ(0,0)·D1(i) + GfH(0,0)·RA(i,0) +
        ' GfPu(0,0)·Pu(i,0); e.g. D1 = -30 and RA = 50 with all factors 1 and no uplift give 20.
        Kjc.Pe(1, 0) = LB.GfJ(0, 0) * Kjc.D1(1) + LB.GfH(0, 0) * Kjc.RA(1, 0) + LB.GfPu(0, 0) * Kjc.Pu(1, 0)
        '引抜時＝地震時標準'
        Kjc.Pe(0, 1) = LB.GfJ(0, 1) * Kjc.D1(0) + LB.GfH(0, 1) * Kjc.RA(0, 1)
        ' The 地震時 totals use factor column 1 with the 地震時 reactions and have no uplift term.
        Kjc.Pe(1, 1) = LB.GfJ(0, 1) * Kjc.D1(1) + LB.GfH(0, 1) * Kjc.RA(1, 1)
        'そり強度時Ｐs'
        Kjc.Ps(0, 0) = LB.GfJ(1, 0) * Kjc.D1(0) + LB.GfH(1, 0) * Kjc.RA(0, 0) + LB.GfPu(1, 0) * Kjc.Pu(0, 0)
        ' Ps reuses the 常時 reactions and uplift but takes factor row 1 of GfJ, GfH and GfPu; only
        ' column 0 of Ps is computed.
        Kjc.Ps(1, 0) = LB.GfJ(1, 0) * Kjc.D1(1) + LB.GfH(1, 0) * Kjc.RA(1, 0) + LB.GfPu(1, 0) * Kjc.Pu(1, 0)
        '--------------------------------------------------------------------
        If Marume_Sw = 1 Then
            Kjc.Pe(0, 0) = funMarume(Kjc.Pe(0, 0), 0.001, 0)
            Kjc.Pe(1, 0) = funMarume(Kjc.Pe(1, 0), 0.001, 0)
            Kjc.Pe(0, 1) = funMarume(Kjc.Pe(0, 1), 0.001, 0)
            Kjc.Pe(1, 1) = funMarume(Kjc.Pe(1, 1), 0.001, 0)
            Kjc.Ps(0, 0) = funMarume(Kjc.Ps(0, 0), 0.001, 0)
            Kjc.Ps(1, 0) = funMarume(Kjc.Ps(1, 0), 0.001, 0)
        End If
        ' Moment at x = l1 of a trapezoidal load on a cantilever: (2·p0 + p1)/6·l1², with p0 the
        ' free-end intensity and p1 the intensity at the section. A uniform p gives p·l1²/2; p0 =
        ' 10, p1 = 4 and l1 = 2 give 24/6·4 = 16. The sign later selects the top or bottom cover.
        Kjc.Me_(0) = 1 / 6 * (2 * Kjc.Pe(0, 0) + Kjc.Pe(1, 0)) * l1 * l1
        Kjc.Me_(1) = 1 / 6 * (2 * Kjc.Pe(0, 1) + Kjc.Pe(1, 1)) * l1 * l1
        Kjc.Ms(0) = 1 / 6 * (2 * Kjc.Ps(0, 0) + Kjc.Ps(1, 0)) * l1 * l1

        'モーメントＭfF34_常時、H34_引抜時、G34_地震時標準'
        If Marume_Sw = 1 Then
            Kjc.Me_(0) = funMarume(Kjc.Me_(0), 0.001, 0) '常時
            Kjc.Me_(1) = funMarume(Kjc.Me_(1), 0.001, 0) '地震時
            Kjc.Ms(0) = funMarume(Kjc.Ms(0), 0.001, 0)  'そり
        End If

        'せん断力
        If LB.FcgSsw = 0 Then
            '従来
            Kjc.SA(0) = 0.5 * (Kjc.Pe(0, 0) + Kjc.Pe(1, 0)) * l1              '常時
            ' With FcgSsw = 0 the shear is the whole trapezoid area over l1, e.g. 0.5·(10 + 4)·2 =
            ' 14 for the numbers above.
            Kjc.SA(1) = 0.5 * (Kjc.Pe(0, 1) + Kjc.Pe(1, 1)) * l1              '地震時
            Kjc.SB(0) = 0.5 * (Kjc.Ps(0, 0) + Kjc.Ps(1, 0)) * l1              'そり強度
            If Marume_Sw = 1 Then
                Kjc.SA(0) = funMarume(Kjc.SA(0), 0.001, 0) '常時
                Kjc.SA(1) = funMarume(Kjc.SA(1), 0.001, 0) '地震時
                Kjc.SB(0) = funMarume(Kjc.SB(0), 0.001, 0)  'そり
            End If

        Else
            ' Otherwise shear is taken at a face Xo in from x = l1, half the section depth
            ' (thickness plus haunch for フーチング, thickness alone for ekjパイルベント形式); for any other
            ' shape Xo stays 0 and the full length is used.
            If LB.形状種類 = enm支持条件.ekjフーチング Then
                Xo = (LB(enm寸法.eszフーチング厚) + LB(enm寸法.eszフーチングハンチ)) * 0.5
            ElseIf LB.形状種類 = enm支持条件.ekjパイルベント形式 Then
                Xo = LB(enm寸法.eszフーチング厚) * 0.5
            End If
            ' X2 is the loaded length from the free end to that face; ll, LL2 and hh2 keep l1, X2
            ' and Xo in Kjc.
            X2 = l1 - Xo
            vo = l1
            ho = X2
            Kjc.ll = vo
            Kjc.LL2 = ho
            Kjc.hh2 = Xo

            'フーチング厚のΩ点
            Kjc.Pe(2, 0) = Kjc.Pe(1, 0) + (Kjc.Pe(0, 0) - Kjc.Pe(1, 0)) / l1 * Xo '常時

            ' As in the line above, row 2 is the intensity at the face, interpolated linearly from
            ' p1 toward p0 over Xo, which needs a nonzero l1; l1 = 2, Xo = 0.5, p0 = 10 and p1 = 4
            ' give 4 + 6/2·0.5 = 5.5.
            Kjc.Pe(2, 1) = Kjc.Pe(1, 1) + (Kjc.Pe(0, 1) - Kjc.Pe(1, 1)) / l1 * Xo '地震時

            Kjc.Ps(2, 0) = Kjc.Ps(1, 0) + (Kjc.Ps(0, 0) - Kjc.Ps(1, 0)) / l1 * Xo 'そり強度時
            If Marume_Sw = 1 Then
                Kjc.Pe(2, 0) = funMarume(Kjc.Pe(2, 0), 0.001, 0)
                Kjc.Pe(2, 1) = funMarume(Kjc.Pe(2, 1), 0.001, 0)
                Kjc.Ps(2, 0) = funMarume(Kjc.Ps(2, 0), 0.001, 0)
            End If
            ' Shear is the trapezoid from x = 0 to the face over X2; the same numbers give 0.5·(10
            ' + 5.5)·1.5 = 11.625.
            Kjc.SA(0) = 0.5 * (Kjc.Pe(0, 0) + Kjc.Pe(2, 0)) * X2              '常時
            Kjc.SA(1) = 0.5 * (Kjc.Pe(0, 1) + Kjc.Pe(2, 1)) * X2              '地震時
            Kjc.SB(0) = 0.5 * (Kjc.Ps(0, 0) + Kjc.Ps(2, 0)) * X2              'そり強度時

            If Marume_Sw = 1 Then
                Kjc.SA(0) = funMarume(Kjc.SA(0), 0.001, 0)   '常時
                Kjc.SA(1) = funMarume(Kjc.SA(1), 0.001, 0)   '地震時
                Kjc.SB(0) = funMarume(Kjc.SB(0), 0.001, 0)   'そり強度時
            End If
        End If

        ' LL2 is set in this call only when FcgSsw is nonzero; otherwise DX(2) takes its earlier
        ' value, 0 after ini.
        Kjc.DX(2) = Kjc.LL2

    End Sub
    ''' <summary>
    ''' For k = 0 (常時) and k = 1 (地震時) derives section depth h, effective depth dB, steel area Tas,
    ''' ratio pw and capacity Mud, then compares Md = |Me_(k)|·GiA(0,k) with Mud to set Jd. Tk1, Tk2
    ''' and Tpt are shared by both cases and must already hold bar-size indices and pitch.
    ''' </summary>
    Public Sub CompMud_Fuc()   'フーチングの計算書
        '**************************************************************
        'フーチングの必要鉄筋量の計算書
        'MまたはＮの算出
        '**************************************************************
        Dim k As Integer
        Dim c1, c2, i1 As Integer
        For k = 0 To 1
            Kjc.B(k) = 100 'フーチング幅の計算で求められている('mm'単位)

            If LB.形状種類 = enm支持条件.ekjフーチング Then
                Kjc.h(k) = (LB(enm寸法.eszフーチング厚) + LB(enm寸法.eszフーチングハンチ)) * 100  'ハンチ上端の座標　基本(LB.Hh)
                ' With fudsw = 0 the haunch counted in the depth is capped at a third of the
                ' length once three haunches exceed the length by more than 0.0001; e.g. length
                ' 1.5 and haunch 0.6 give 1.8 > 1.5, so the depth uses thickness + 0.5 instead of
                ' thickness + 0.6.
                If LB.fudsw = 0 Then
                    If ((LB(enm寸法.eszフーチングハンチ) * 3) - LB(enm寸法.eszフーチング長)) > 0.0001 Then
                        Kjc.h(k) = (LB(enm寸法.eszフーチング厚) + funMarume(LB(enm寸法.eszフーチング長) / 3, 0.001, 1)) * 100 'ハンチ上端の座標　基本(LB.Hh)
                    End If
                End If
            ElseIf LB.形状種類 = enm支持条件.ekjパイルベント形式 Then
                Kjc.h(k) = LB(enm寸法.eszフーチング厚) * 100
            Else
                Kjc.h(k) = 0
            End If
            '有効高H_E34_上鉄筋

            '鉄筋の大きい方の径を求める
            If Kjc.Tk1 > Kjc.Tk2 Then
                ' i1 is the larger bar-size index of Tk1 and Tk2; it decides whether a fixed 1 or
                ' a diameter-based term is added to the cover.
                i1 = Kjc.Tk1
            Else
                i1 = Kjc.Tk2
            End If
            ' A positive Me_ takes the 基礎上 cover and any other value the 基礎下 cover; with 有効かぶりSw
            ' nonzero the stored 有効かぶり value is used as it stands.
            If Kjc.Me_(k) > 0 Then         '上鉄筋
                If LB.有効かぶりSw = 0 Then
                    If i1 <= Kaburi_Max Then
                        Kjc.dA(k) = LB.かぶり(enmかぶり.ekj基礎上_鉄筋mm) + 1
                    Else
                        ' Above Kaburi_Max the increment is 0.05 times the larger bar's 実径, e.g.
                        ' 実径 25 adds 1.25.
                        Kjc.dA(k) = LB.かぶり(enmかぶり.ekj基礎上_鉄筋mm) + (鉄筋径(i1, eti鉄筋Info.実径) * 0.05) '上鉄筋:かぶり
                    End If
                Else
                    Kjc.dA(k) = LB.有効かぶり(enmかぶり.ekj基礎上_鉄筋mm)
                End If
            Else
                '有効かぶり
                If LB.有効かぶりSw = 0 Then
                    If i1 <= Kaburi_Max Then
                        Kjc.dA(k) = LB.かぶり(enmかぶり.ekj基礎下_鉄筋mm) + 1
                    Else
                        Kjc.dA(k) = LB.かぶり(enmかぶり.ekj基礎下_鉄筋mm) + (鉄筋径(i1, eti鉄筋Info.実径) * 0.05)
                    End If
                Else
                    Kjc.dA(k) = LB.有効かぶり(enmかぶり.ekj基礎下_鉄筋mm)
                End If
            End If
            ' dA is rounded with step 0.1 before the subtraction, so dB = h - dA; e.g. h = 150 and
            ' dA = 8.5 give 141.5.
            Kjc.dA(k) = funMarume(Kjc.dA(k), 0.1, 2)
            Kjc.dB(k) = Kjc.h(k) - Kjc.dA(k)    ''dB = Hh_E34_上鉄筋 - dA_C34_上鉄筋

            ' Tas depends only on the two diameters and the pitch, so it is the same for both k;
            ' pw and Mud differ through dB and the k-indexed material values.
            Kjc.Tas(k) = funAs(鉄筋径(Kjc.Tk1, eti鉄筋Info.実径), 鉄筋径(Kjc.Tk2, eti鉄筋Info.実径), Kjc.Tpt)
            If Marume_Sw = 1 Then
                Kjc.Tas(k) = funMarume(Kjc.Tas(k), 0.01, 0)
            End If
            Kjc.pw(k) = funPw(Kjc.Tas(k), Kjc.B(k), Kjc.dB(k))

            If Marume_Sw = 1 Then
                Kjc.pw(k) = funMarume(Kjc.pw(k), 0.000001, 0) '浮動小数点処理('20121016 VB)'20121030 VB Change
            End If
            '<必要鉄筋量（常時）>_P34_上鉄筋
            Kjc.Mud(k) = funMud(Kjc.Tas(k), Zr.fyd(k), Zr.fcd(k), Kjc.pw(k), Kjc.dB(k), LB.GbA(0, k))

            If Marume_Sw = 1 Then
                Kjc.Mud(k) = funMarume(Kjc.Mud(k), 0.001, 0) '浮動小数点処理('20121016 VB)
            End If

            'P35_'M34
            Kjc.Md(k) = Math.Abs(Kjc.Me_(k)) * LB.GiA(0, k)

            '常時
            If Kjc.Mud(k) < 0.000001 Then
                ' A Mud below 1e-6 stores ratio 0 instead of dividing.
                Kjc.MdMud(k) = 0
            Else
                Kjc.MdMud(k) = Kjc.Md(k) / Kjc.Mud(k)
                Kjc.MdMud(k) = funMarume(Kjc.MdMud(k), 0.001, 2)
            End If

            ' Ratio 0 (no capacity or zero moment) leaves a blank verdict, up to 1 is OK, above 1
            ' is OUT; e.g. Md = 45 and Mud = 50 give 0.9 and OK.
            If Kjc.MdMud(k) = 0 Then
                Kjc.Jd(k) = "   "
            ElseIf Kjc.MdMud(k) <= 1 Then
                Kjc.Jd(k) = "OK"
            Else
                Kjc.Jd(k) = "OUT"
            End If

        Next k


    End Sub
    ''' <summary>
    ''' Checks crack width under the そり moment Ms(0) only, reading Tas(0), pw(0) and dB(0) that
    ''' CompMud_Fuc leaves, so that routine must run first. 示方Sw and K2007Sw choose between funW and
    ''' funW2 and switch on the durability check (HNT, JION) and the stress check against 0.4·Fck
    ''' (SC_ fields).
    ''' </summary>
    Public Sub CompW_Fuc()   'フーチングの計算書
        '**************************************************************
        '基本条件：「フーチングのひび割れ検定のための鉄筋応力度の計算」
        '            「ひび割れ幅の検査を省略しない場合」の場合
        '「示方書　Ｐ170"
        '**************************************************************
        '荷重の組み合わせは常時のＭ，それに対する鉄筋量 Qo_G25_による検討

        ' 結果
        '   Ww          :ひび割れ幅
        '   Js          :計算結果

        Kjc.K1(0) = 1
        ' A positive Ms(0) uses the 基礎上 cover, otherwise the 基礎下 cover; the same sign picks
        ' Wlim(0) or Wlim(1) below.
        If Kjc.Ms(0) > 0 Then
            Kjc.cc(0) = LB.かぶり(enmかぶり.ekj基礎上_鉄筋mm)
        Else
            Kjc.cc(0) = LB.かぶり(enmかぶり.ekj基礎下_鉄筋mm)
        End If
        '鉄筋中心間隔
        Kjc.Cf(0) = Kjc.Tpt
        '鉄筋径φ
        If Kjc.Tk2 <> 0 Then
            ' When Tk2 is nonzero the smaller of the two diameters is used; Tk2 = 0 means only Tk1
            ' counts.
            If 鉄筋径(Kjc.Tk1, eti鉄筋Info.実径) < 鉄筋径(Kjc.Tk2, eti鉄筋Info.実径) Then
                Kjc.Fi(0) = 鉄筋径(Kjc.Tk1, eti鉄筋Info.実径)
            Else
                Kjc.Fi(0) = 鉄筋径(Kjc.Tk2, eti鉄筋Info.実径)
            End If
        Else
            Kjc.Fi(0) = 鉄筋径(Kjc.Tk1, eti鉄筋Info.実径)
        End If

        ' Kk comes from Zr.Nn and pw(0), Jj from Kk, and Se from |Ms(0)|, Tas(0), Jj and dB(0);
        ' each feeds the next, so the order matters.
        Kjc.Kk(0) = funK(Zr.Nn, Kjc.pw(0))
        If Marume_Sw = 1 Then
            Kjc.Kk(0) = funMarume(Kjc.Kk(0), 0.000001, 0) '浮動小数点処理('20121017 VB)
        End If
        Kjc.Jj(0) = funJ(Kjc.Kk(0))
        If Marume_Sw = 1 Then
            Kjc.Jj(0) = funMarume(Kjc.Jj(0), 0.000001, 0) '浮動小数点処理('20121017 VB)
        End If
        '平均引張り鉄筋応力度
        Kjc.Se(0) = funSse(Math.Abs(Kjc.Ms(0)), Kjc.Tas(0), Kjc.Jj(0), Kjc.dB(0))
        If Marume_Sw = 1 Then
            Kjc.Se(0) = funMarume(Kjc.Se(0), 0.001, 0) '浮動小数点処理('20121017 VB)
        End If
        Kjc.Ef(0) = 0

        '付着特性を表す係数 Kjc.Ef(0)
        Kjc.Ef(0) = LB.EFai(1)
        ' funW is used only when both 示方Sw and K2007Sw are 0; every other combination uses funW2
        ' with the extra factors K2 and K3.
        If (LB.示方Sw = 0) And (LB.K2007Sw = 0) Then
            'Ww
            Kjc.Ww(0) = funW(Kjc.K1(0), Kjc.cc(0), Kjc.Cf(0), Kjc.Fi(0), Kjc.Se(0), LB.Es, Kjc.Ef(0))
        Else
            ' F54'20061010弾塑性'
            Dim js1 As Object = LB.Fck / LB.GmC(enmTypes.ekjAs2, 0)
            ' 0 16.8, 1 14.0, 2 11.2
            Kjc.K2(0) = (15 / (js1 + 20)) + 0.7
            ' js1 is an Object, so Fck over GmC is evaluated late-bound under Option Strict Off;
            ' K2 = 15/(js1 + 20) + 0.7, e.g. js1 = 30 gives 1.0.
            If Marume_Sw = 1 Then
                Kjc.K2(0) = funMarume(Kjc.K2(0), 0.001, 0) '浮動小数点処理('20130127 VB)
            End If
            Kjc.Nn(0) = 1
            ' With Nn fixed at 1, K3 = 5·3/(7 + 8) = 1.
            Kjc.K3(0) = (5 * (Kjc.Nn(0) + 2)) / (7 * Kjc.Nn(0) + 8)
            If Marume_Sw = 1 Then
                Kjc.K3(0) = funMarume(Kjc.K3(0), 0.001, 0) '浮動小数点処理('20130127 VB)
            End If

            '基礎ST梁ひびわれ幅
            Kjc.Ww(0) = funW2(Kjc.K1(0), Kjc.cc(0), Kjc.Cf(0), Kjc.Fi(0), Kjc.Se(0), LB.Es, Kjc.Ef(0), Kjc.K2(0), Kjc.K3(0))
        End If
        If Marume_Sw = 1 Then
            Kjc.Ww(0) = funMarume(Kjc.Ww(0), 0.000001, 0) '浮動小数点処理('20121017 VB)
        End If
        'Wlim:許容ひび割れ幅
        '   wlim   :許容ひび割れ幅 '[Ks]
        If Kjc.Ms(0) > 0 Then
            Kjc.Ks(0) = LB.Wlim(0)
        Else
            Kjc.Ks(0) = LB.Wlim(1)
        End If
        ' The allowable width scales with the cover, e.g. cc = 7 and Ks = 0.005 give wm = 0.035.
        Kjc.wm(0) = Kjc.cc(0) * Kjc.Ks(0)
        If Marume_Sw = 1 Then
            Kjc.wm(0) = funMarume(Kjc.wm(0), 0.000001, 0) '浮動小数点処理('20121017 VB)
        End If

        '計算結果
        If Kjc.Ww(0) < 0.000001 Then
            ' Any Ww below 1e-6, negative included, is OK outright, whereas the ratio checks
            ' elsewhere leave such cases blank; otherwise OK needs wm ≥ Ww.
            Kjc.Js(0) = "OK"
        ElseIf Kjc.wm(0) >= Kjc.Ww(0) Then
            Kjc.Js(0) = "OK"
        Else
            Kjc.Js(0) = "OUT"
        End If

        ' Only with 示方Sw = 1: WL from Se, Es·1000 and Ef, then dd and Cd, with Ww, wm and cc
        ' passed multiplied by 10; JION is OK when HNT = GiA(1,0)·Cd/Clim is at most 1.
        If LB.示方Sw = 1 Then
            Kjc.WL(0) = funWL(Kjc.Se(0), LB.Es * 1000, Kjc.Ef(0))
            If Marume_Sw = 1 Then
                Kjc.WL(0) = funMarume(Kjc.WL(0), 0.000001, 0) '浮動小数点処理('20121017 VB)
            End If

            'dd_W34
            Kjc.dd(0) = funDd(LB.GmC(enmTypes.ekjAs2, 0), LB.Dk, Kjc.WL(0), Kjc.Ww(0) * 10, Kjc.wm(0) * 10, LB.D0)
            If Marume_Sw = 1 Then
                Kjc.dd(0) = funMarume(Kjc.dd(0), 0.001, 0) '浮動小数点処理('20121017 VB)
            End If

            'Cb_X34
            Kjc.Cd(0) = funCd(LB.Gcl, LB.C0(enmTypes.ekjCl), Kjc.cc(0) * 10, Kjc.dd(0), LB.T_)
            If Marume_Sw = 1 Then
                Kjc.Cd(0) = funMarume(Kjc.Cd(0), 0.001, 0) '浮動小数点処理('20121017 VB)
            End If

            'indB_Y34
            Kjc.HNT(0) = LB.GiA(1, 0) * Kjc.Cd(0) / LB.Clim
            If Marume_Sw = 1 Then
                Kjc.HNT(0) = funMarume(Kjc.HNT(0), 0.000001, 0) '浮動小数点処理('20121017 VB)
            End If
            If Kjc.HNT(0) <= 1 Then
                Kjc.JION(0) = "OK"
            Else
                Kjc.JION(0) = "OUT"
            End If

        End If

        ' Only with K2007Sw = 1: SC_V from |Ms(0)|, Kk, Jj, B(0) and dB(0), factored by GiA(1,0)
        ' and compared with 0.4·Fck, e.g. a limit of 9.6 for Fck = 24.
        If LB.K2007Sw = 1 Then
            'H54_2007(Sdc)
            Kjc.SC_V(0) = funSdc(Math.Abs(Kjc.Ms(0)), Kjc.Kk(0), Kjc.Jj(0), Kjc.B(0), Kjc.dB(0))
            If Marume_Sw = 1 Then
                Kjc.SC_V(0) = funMarume(Kjc.SC_V(0), 0.1, 0) '浮動小数点処理('20121017 VB)
            End If
            'V54_Y54'<許容せん断応力度の検定（縮まりの影響を無視する場合）>
            Kjc.SC_GV(0) = LB.GiA(1, 0) * Kjc.SC_V(0)
            If Marume_Sw = 1 Then
                Kjc.SC_GV(0) = funMarume(Kjc.SC_GV(0), 0.1, 0) '浮動小数点処理('20121017 VB)
            End If
            'W54'<縮まりの影響を考慮してのせん断力を減ずる場合>
            Kjc.SC_4Fck(0) = (0.4) * LB.Fck
            If Kjc.SC_GV(0) <= Kjc.SC_4Fck(0) Then
                Kjc.SC_HV(0) = 0
                Kjc.SC_HS(0) = "OK"
            Else
                Kjc.SC_HV(0) = 2
                Kjc.SC_HS(0) = "OUT"
            End If

        End If

    End Sub
    ''' <summary>
    ''' Checks shear for three (ii1, ji1) combinations: (0,0) uses Me_(0) and SA(0), (1,0) uses
    ''' Me_(1) and SA(1), and (0,1) uses Ms(0), SB(0) and Zr.fcdb. It reads dA(0), Tas(0) and B(0)
    ''' from CompMud_Fuc and the moments and shears from CompKja_Fuc. Capacity comes from funVcd
    ''' plus the Fu補強筋 share, or from the deep-beam formulas when DeepBeamSw is 1.
    ''' </summary>
    Public Sub CompVcd_Fuc()
        Dim ii1, ji1, i1, i2 As Integer
        Dim As1, As2 As Double
        Dim Fyo_ As Double
        Dim Fyq_ As Double
        Dim hh1, DD1, xx1, dB1, pw1 As Double
        Dim hhSa, hhSb As Double
        Dim dBSa, dBSb As Double
        Dim pwSa, pwSb As Double
        Dim BTda, BTdb As Double
        Dim BTpa, BTpb As Double
        Dim BTna, BTnb As Double
        Dim BTaa, BTab As Double
        Dim Aaa, Aba As Double
        Dim Maa, Mab As Double
        Dim Vaa, Vab As Double
        Dim Fdd_, dw1, d1 As Double
        Dim Fvcd As Double
        Dim Vaao, Vabo As Double
        Dim Vcd, Vsd, Vyd As Double
        Dim Vd1, Vd2, Vdv1, Vdv2 As Double


        '***************************************************************************************************
        '   機能：フーチングの計算
        '***************************************************************************************************
        ' 条件
        '   hh              :断面高さ"基礎上_計算書"のt4
        '   dA              :有効高さ
        If LB.形状種類 = enm支持条件.ekjフーチング Then
            As1 = (LB(enm寸法.eszフーチング厚) + LB(enm寸法.eszフーチングハンチ)) * 100
            As2 = As1
            ' As2 gets the same haunch cap as h in CompMud_Fuc, while As1 keeps the full haunch.
            If LB.fudsw = 0 Then
                If ((LB(enm寸法.eszフーチングハンチ) * 3) - LB(enm寸法.eszフーチング長)) > 0.0001 Then
                    As2 = (LB(enm寸法.eszフーチング厚) + funMarume(LB(enm寸法.eszフーチング長) / 3, 0.001, 1)) * 100 'ハンチ上端の座標　基本(LB.Hh)
                End If
            End If
        ElseIf LB.形状種類 = enm支持条件.ekjパイルベント形式 Then
            As1 = LB(enm寸法.eszフーチング厚) * 100
            As2 = As1
        Else
            As1 = 0
            As2 = As1
        End If
        ' Fyo_ is how far the checked section lies from the support: 0 when FcgSsw is 0, otherwise
        ' half of As1, which equals 100·Xo from CompKja_Fuc.
        If LB.FcgSsw = 0 Then
            Fyo_ = 0
        Else
            Fyo_ = As1 * 0.5
        End If
        If LB.形状種類 = enm支持条件.ekjフーチング Then
            ' For フーチング the depth at Fyo_ is interpolated from As2 at the support toward
            ' thickness·100 at the far end; e.g. thickness 1.0, length 2, As2 = 150 and Fyo_ = 75
            ' give (100 - 150)/200·75 + 150 = 131.25.
            Fyq_ = ((LB(enm寸法.eszフーチング厚) * 100) - As2) / (LB(enm寸法.eszフーチング長) * 100) * (Fyo_) + As2
        ElseIf LB.形状種類 = enm支持条件.ekjパイルベント形式 Then
            Fyq_ = As2
        Else
            Fyq_ = 0
        End If
        If Marume_Sw = 1 Then
            Fyq_ = funMarume(Fyq_, 0.1, 0) '浮動小数点処理('20130107 VB)
        End If
        '有効高さdB_P'34_鉄筋サイズ+付着区分
        dB1 = Fyq_ - Kjc.dA(0)
        '(有効高さ)×(有効幅)=As  (有効幅)×{(有効高さ)^2}=Pw
        'Pw_R34_鉄筋サイズ+付着区分
        pw1 = funPw(Kjc.Tas(0), Kjc.B(0), dB1)
        ' dB1 subtracts the 常時 cover dA(0), and pw1 reuses Tas(0) and B(0); this one depth and
        ' ratio serve all three combinations.
        If Marume_Sw = 1 Then
            pw1 = funMarume(pw1, 0.000001, 0) '浮動小数点処理('20130107 VB)
        End If
        '<縮まりの影響を無視してコンクリート601.4_D34_鉄筋サイズ+付着区分
        For ii1 = 0 To 1
            For ji1 = 0 To 1
                ' Exit For leaves the inner loop at (1,1), so only three combinations are computed
                ' and the (1,1) slots keep their earlier values.
                If ii1 = 1 And ji1 = 1 Then Exit For

                Kjc.hhS(ii1, ji1) = Fyq_
                Kjc.dBS(ii1, ji1) = dB1
                Kjc.pwS(ii1, ji1) = pw1

                ' BTn always gets the fixed arguments (0, 1, 0), and BTp also depends on
                ' DeepBeamSw.
                Kjc.BTd(ii1, ji1) = funBTd(Kjc.dBS(ii1, ji1))
                Kjc.BTp(ii1, ji1) = funBTp(Kjc.pwS(ii1, ji1), LB.DeepBeamSw)
                Kjc.BTn(ii1, ji1) = funBTn(0, 1, 0)

                If Marume_Sw = 1 Then
                    Kjc.BTd(ii1, ji1) = funMarume(Kjc.BTd(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)
                    Kjc.BTp(ii1, ji1) = funMarume(Kjc.BTp(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)
                    Kjc.BTn(ii1, ji1) = funMarume(Kjc.BTn(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)
                End If

                ' BTa and Av are reset on each pass because only the deep-beam branch fills them.
                Kjc.BTa(ii1, ji1) = 0
                Kjc.Av(ii1, ji1) = 0
                If ji1 = 0 Then      '常時
                    '純せん断強度 Fdd_
                    If ii1 = 0 Then
                        ' Fdd = 0.19·√fcd and is rounded whether or not Marume_Sw is 1; e.g. fcd =
                        ' 16 gives 0.76.
                        Kjc.Fdd(ii1, ji1) = 0.19 * (Zr.fcd(0) ^ (0.5)) '
                    Else
                        Kjc.Fdd(ii1, ji1) = 0.19 * (Zr.fcd(1) ^ (0.5)) '
                    End If
                    Kjc.Fdd(ii1, ji1) = funMarume(Kjc.Fdd(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)

                    'F66
                    Kjc.dMd(ii1, ji1) = Kjc.Me_(ii1) 'Mf_F34_鉄筋サイズ+付着区分
                    Kjc.Vd_O(ii1, ji1) = Kjc.SA(ii1) 'SA_O34_鉄筋サイズ+付着区分
                Else
                    Kjc.Fdd(ii1, ji1) = 0.19 * (Zr.fcdb ^ (0.5))
                    Kjc.Fdd(ii1, ji1) = funMarume(Kjc.Fdd(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)

                    ' The そり combination takes Ms(0), SB(0) and Zr.fcdb in place of the per-case
                    ' moment, shear and fcd.
                    Kjc.dMd(ii1, ji1) = Kjc.Ms(0) 'Ms_F34_鉄筋サイズ+付着区分
                    Kjc.Vd_O(ii1, ji1) = Kjc.SB(0) 'SB_F34_鉄筋サイズ+付着区分
                End If

                '深梁とする場合　せん断スパン比
                If LB.DeepBeamSw = 1 Then      '深梁とする場合_2013

                    If Math.Abs(Kjc.Vd_O(ii1, ji1)) > 0.00001 Then
                        ' Av = 100·M/V, left 0 when |V| ≤ 1e-5; FunBtw later receives Av/100,
                        ' which removes the factor.
                        Kjc.Av(ii1, ji1) = (100) * Kjc.dMd(ii1, ji1) / Kjc.Vd_O(ii1, ji1)
                    End If

                    If Math.Abs(Kjc.dBS(ii1, ji1)) > 0.00001 Then    '分母が0でない
                        Kjc.BTa(ii1, ji1) = funBTa(Kjc.Av(ii1, ji1), Kjc.dBS(ii1, ji1))
                        If Marume_Sw = 1 Then
                            Kjc.BTa(ii1, ji1) = funMarume(Kjc.BTa(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)
                        End If

                        'BTa_D34_鉄筋サイズ+付着区分
                    End If
                End If

                'Fvcd_C34_鉄筋サイズ+付着区分
                If ji1 = 0 Then
                    Kjc.Fvcd(ii1, ji1) = funFvcd(Zr.fcd(ii1))
                Else
                    Kjc.Fvcd(ii1, ji1) = funFvcd(Zr.fcdb)
                End If
                If Marume_Sw = 1 Then
                    Kjc.Fvcd(ii1, ji1) = funMarume(Kjc.Fvcd(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)
                End If

                '深梁とする場合　せん断スパン比
                If LB.DeepBeamSw = 0 Then      '深梁とする場合_2013
                    ' The factor tables GbC and GbD are indexed (ji1, ii1), the reverse of Kjc's
                    ' (ii1, ji1).
                    Kjc.Vcd(ii1, ji1) = funVcd(Kjc.BTd(ii1, ji1), Kjc.BTp(ii1, ji1), Kjc.BTn(ii1, ji1), Kjc.Fvcd(ii1, ji1), Kjc.B(ii1), Kjc.dBS(ii1, ji1), LB.GbC(ji1, ii1))

                    '補強筋によるベース筋の補強
                    Dim fwyd_a As Double = funfwyd(Zr.fcd(ii1))
                    Dim Aw_a As Double = LB.Fu補強筋.Aw
                    Dim SS_a As Double = Kjc.dBS(ii1, ji1) * 10 / 1.15 '鉄筋間隔?'tss　かぶりの厚さ
                    Dim gamma_a As Double = 1.1
                    ' gamma_a is GbD(0,0) for (0,0), GbD(0,1) for (1,0) and the fixed 1.1 for the
                    ' そり combination.
                    If ii1 = 0 And ji1 = 0 Then
                        gamma_a = LB.GbD(0, 0)
                    ElseIf ii1 = 1 And ji1 = 0 Then
                        gamma_a = LB.GbD(0, 1)
                    End If
                    Kjc.Vsd(ii1, ji1) = funVsd(Aw_a, fwyd_a, LB.Fu補強筋.αs, LB.Fu補強筋.S, SS_a, gamma_a)
                    Kjc.Vyd(ii1, ji1) = Kjc.Vcd(ii1, ji1) + Kjc.Vsd(ii1, ji1)

                Else
                    '補強筋によるベース筋の補強
                    Dim fwyd_a As Double = funfwyd(Zr.fcd(ii1))
                    Dim Aw_a As Double = LB.Fu補強筋.Aw
                    Dim SS_a As Double = Kjc.dBS(ii1, ji1) * 10 / 1.15 '鉄筋間隔?'tss　かぶりの厚さ

                    ' In the deep-beam branch a positive Aw selects funVdd補強筋あり, fed B and dBS
                    ' times 10 and divided by 1000 afterwards; otherwise funVdd is used with Fdd
                    ' and BTa.
                    If Aw_a > 0.0001 Then
                        Kjc.BTw(ii1, ji1) = FunBtw(Kjc.pwS(ii1, ji1), Kjc.Av(ii1, ji1) / 100, Kjc.dBS(ii1, ji1) / 100, Zr.fcd(ii1))
                        If Marume_Sw = 1 Then
                            Kjc.BTw(ii1, ji1) = funMarume(Kjc.BTw(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)
                        End If
                        Dim al_a As Double = FunAlfa(0.1)
                        Kjc.Vcd(ii1, ji1) = funVdd補強筋あり(Kjc.BTd(ii1, ji1), Kjc.BTw(ii1, ji1), Kjc.BTp(ii1, ji1), Kjc.BTa(ii1, ji1), al_a, Kjc.Fdd(ii1, ji1), Kjc.B(ii1) * 10, Kjc.dBS(ii1, ji1) * 10, LB.GbD(ji1, ii1))
                        Kjc.Vcd(ii1, ji1) = Kjc.Vcd(ii1, ji1) / 1000 'kn-->Tonの単位

                    Else

                        Kjc.Vcd(ii1, ji1) = funVdd(Kjc.BTd(ii1, ji1), Kjc.BTp(ii1, ji1), Kjc.BTa(ii1, ji1), Kjc.Fdd(ii1, ji1), Kjc.B(ii1), Kjc.dBS(ii1, ji1), LB.GbC(ji1, ii1))

                    End If

                End If
                'Vd_D34_鉄筋サイズ+付着区分
                If Marume_Sw = 1 Then
                    Kjc.Vcd(ii1, ji1) = funMarume(Kjc.Vcd(ii1, ji1), 0.001, 0) '浮動小数点処理('20130107 VB)
                End If

                ' For 常時 and 地震時 the capacity dw1 is Vcd, or Vyd = Vcd + Vsd when not a deep beam
                ' and Aw exceeds 0.0001.
                If ji1 = 0 Then
                    d1 = Kjc.SA(ii1)
                    dw1 = Kjc.Vcd(ii1, ji1)
                    If LB.DeepBeamSw = 0 Then   '深梁以外
                        If LB.Fu補強筋.Aw > 0.0001 Then
                            dw1 = Kjc.Vyd(ii1, ji1)
                        End If
                    End If
                Else
                    d1 = Kjc.SB(ii1)
                    ' For the そり combination the capacity is 0.7·Vcd; with DeepBeamSw = 1 it
                    ' becomes 5·SB(0), so a positive SB gives ratio GiA(1,0)/5, e.g. 0.2 when GiA
                    ' is 1.
                    dw1 = Kjc.Vcd(ii1, ji1) * 0.7
                    If LB.DeepBeamSw = 1 Then
                        dw1 = d1 * 5
                    End If
                    If Marume_Sw = 1 Then
                        dw1 = funMarume(dw1, 0.001, 0) '浮動小数点処理('20130107 VB)
                    End If
                End If
                ' Math.Abs is applied here, as for Md in CompMud_Fuc, so Vd and the ratio use the
                ' magnitude of SA or SB. A dw1 below 1e-6, including any negative value, gives
                ' ratio 0 and a blank verdict.
                Kjc.Vd(ii1, ji1) = Math.Abs(d1) * LB.GiA(ji1, ii1)
                'VdVcd_K34_鉄筋サイズ+付着区分
                If dw1 < 0.000001 Then
                    Kjc.VdVcd(ii1, ji1) = 0
                Else
                    Kjc.VdVcd(ii1, ji1) = Kjc.Vd(ii1, ji1) / dw1
                    Kjc.VdVcd(ii1, ji1) = funMarume(Kjc.VdVcd(ii1, ji1), 0.001, 2)
                End If

                ' Same verdict rule as Jd: ratio 0 blank, up to 1 OK, above 1 OUT.
                If Kjc.VdVcd(ii1, ji1) = 0 Then
                    Kjc.JAS(ii1, ji1) = "   "
                ElseIf Kjc.VdVcd(ii1, ji1) <= 1 Then
                    Kjc.JAS(ii1, ji1) = "OK"
                Else
                    Kjc.JAS(ii1, ji1) = "OUT"
                End If


            Next ji1
        Next ii1

    End Sub


    ''' <summary>
    ''' Holds every input and result of the four routines; ini sizes the arrays, and indices follow
    ''' the position and case layout given at Kjc.
    ''' </summary>
    Public Structure fuching_kajyu
        '   Kjc_   : フーチング荷重計算結果構造体
        Public DX() As Double       '  x座標
        ''' <summary>
        ''' D1(0) and D1(1) are the negated self weights at x = 0 and x = l1.
        ''' </summary>
        Public D1() As Double       '  底版厚                        (35,38)  (35,42)
        Public RA(,) As Double     '  地盤反力度
        Public Pu(,) As Double      '  揚圧力
        ''' <summary>
        ''' hh2, ll and LL2 receive Xo, l1 and X2 from CompKja_Fuc when FcgSsw is nonzero.
        ''' </summary>
        Public hh2 As Double
        '   l_:底版幅
        Public ll As Double '
        Public LL2 As Double
        ''' <summary>
        ''' Rows 0 and 1 are the ends and row 2 the shear face; columns are 常時 and 地震時.
        ''' </summary>
        Public Pe(,) As Double      '  全荷重
        '   Ps(変数)；全荷重  2007:そりの場合の全荷重（フーチング長辺方向 6.2.8)
        Public Ps(,) As Double      '  全荷重
        Public Me_() As Double      '  全面中央に作用する曲げモーメント
        Public Ms() As Double       '  全面中央に作用する曲げモーメント（そりの場合）
        ''' <summary>
        ''' SA is the per-case shear from Pe, and SB(0) the shear from Ps.
        ''' </summary>
        Public SA() As Double
        Public SB() As Double
        ''' <summary>
        ''' CompMud_Fuc sets B to 100 for both cases.
        ''' </summary>
        Public B() As Double        '  フーチング幅
        Public h() As Double        '  計算断面高さ
        Public dA() As Double       '  有効高さ (上段)
        Public dB() As Double       '  有効高さ (下段)
        Public Tas() As Double      '  1.6 As:鉄筋の断面積            (M11) (O42)
        Public pw() As Double       '  1.6 pw:引張鉄筋比           (M12) (O43)
        Public Mud() As Double      '  1.8  必要鉄筋量Mud
        Public Md() As Double       '  1.12 作用曲げモーメント
        ''' <summary>
        ''' Ratio Md/Mud per case, rounded with step 0.001, and its verdict text in Jd.
        ''' </summary>
        Public MdMud() As Double
        Public Jd() As String
        '   tk1_C34     : 上側鉄筋
        '   tk2_C34     : 下側鉄筋
        '   tpt_C34     : ピッチ
        Public Tk1 As Integer   'm_鉄筋サイズ　算出値
        ''' <summary>
        ''' Tk1 and Tk2 index into 鉄筋径 and Tpt is the pitch; within this module only ini assigns
        ''' them.
        ''' </summary>
        Public Tk2 As Integer   'm_鉄筋サイズ　算出値
        Public Tpt As Double    'm_鉄筋ピッチ
        Public K1() As Double       '   K1 : 鉄筋修正係数

        Public K2() As Double
        Public K3() As Double

        ''' <summary>
        ''' CompW_Fuc sets Nn(0) to 1 before computing K3.
        ''' </summary>
        Public Nn() As Integer      '   Nn : 計算式

        Public cc() As Double       '   cc  : 最外縁鉄筋の表面からコンクリート表面までの最短距離(cm)
        Public Cf() As Double       '   Cf  : 鉄筋中心間隔(cm)
        Public Fi() As Double       '   Fi  : 鉄筋径φ(mm)
        Public Kk() As Double       '   Kk  : 計算式
        Public Jj() As Double       '   Jj  : 引張り鉄筋に対する剛性
        Public Se() As Double       '   Se  : 平均引張り鉄筋応力度
        Public Ef() As Double       '   Ef  : 付着特性を表す係数
        Public Ww() As Double       '   Ww  : ひび割れ幅
        Public Ks() As Double       '   Ks  : 許容ひび割れ幅
        ''' <summary>
        ''' wm is cover times Ks, the width Ww is compared with.
        ''' </summary>
        Public wm() As Double       '   wm  : 許容ひび割れ幅
        Public Js() As String       '   Js  : 結果

        '   hhS_     : コンクリート断面高さ
        '   dBS_     : 有効高さ
        '   pwS_     : 引張鉄筋比

        '   Xo,X2    : 変曲点の座標

        Public BTd(,) As Double     '   BTd  ：BT601.4_軸座標(mm)    ：BT_
        Public BTp(,) As Double     '   BTp  ：BT601.4_鉄筋比        ：pw       全断面有効の鉄筋比。0.02を超える時は0.02とする。:
        Public BTn(,) As Double     '   BTn  ：BT601.4,軸方向力の正負
        Public BTa(,) As Double     '   数式「601.4_a/d
        '   Av_F34,dMd_H34  : MdVd　作用モーメント、作用せん断力、a/d

        Public Av(,) As Double      '   'M/(V*d)
        Public dMd(,) As Double       '   Md_H34         : 設計曲げモーメント
        Public Vd_O(,) As Double      '   VD_Oに対して、VD_F34_鉄筋サイズ+付着区分　が元の値である
        Public Fdd(,) As Double     '   Fdd,BT601.46_Fdd

        Public BTw(,) As Double     '   BT負担率　BT601.4.7
        Public Fvcd(,) As Double
        ''' <summary>
        ''' Vcd, Vd, VdVcd and JAS are indexed (ii1, ji1), and CompVcd_Fuc leaves the (1,1) slot
        ''' untouched.
        ''' </summary>
        Public Vcd(,) As Double     '   Vcd_D34_鉄筋サイズ+付着区分
        Public Vd(,) As Double      '   VD_D34_鉄筋サイズ+付着区分
        Public VdVcd(,) As Double   '   VdVcd_K34_鉄筋サイズ+付着区分
        Public JAS(,) As String     '   JAS_  : 判定       O_
        Public hhS(,) As Double         'comp_Vcd
        Public dBS(,) As Double         'comp_Vcd
        Public pwS(,) As Double         'comp_Vcd
        '   JION_    :
        Public JION() As String
        ''' <summary>
        ''' HNT and JION hold the 示方Sw = 1 ratio and verdict.
        ''' </summary>
        Public HNT() As Double
        Public Cd() As Double      '   Cb_X34,式                      Cb 数値
        Public dd() As Double       '   dd_Q34?不明                    dd
        '   WL_W34
        '   ww_V34,計算式                  Ww

        Public WL() As Double       '   WL  ：WL_
        Public SC_HS() As String
        ''' <summary>
        ''' SC_HV is 0 when SC_GV is within 0.4·Fck and 2 otherwise.
        ''' </summary>
        Public SC_HV() As Double    '   計算式

        Public SC_V() As Double     '   SC_  : SC_H54, VT_Y54  :
        Public SC_GV() As Double
        Public SC_4Fck() As Double
        ''' <summary>
        ''' Vsd and Vyd are 2×2, just enough for ii1 and ji1 up to 1.
        ''' </summary>
        Public Vsd(,) As Double     '   せん断鉄筋

        Public Vyd(,) As Double     '   せん断鉄筋+コンクリート

        ''' <summary>
        ''' Allocates and zeroes every array; the routines write straight into elements, so this
        ''' must run before any of them. Sizes exceed what the routines index: positions 0..8 by
        ''' cases 0..4, per-case arrays 0..4 and shear tables 0..4 by 0..2.
        ''' </summary>
        Public Sub ini()
            ReDim DX(8)
            ReDim D1(8)
            For ii As Integer = 0 To 8
                DX(ii) = 0
                D1(ii) = 0
            Next ii
            ReDim RA(8, 4)
            ReDim Pu(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    RA(i, j) = 0
                    Pu(i, j) = 0
                Next j
            Next i
            hh2 = 0
            ll = 0
            LL2 = 0
            ReDim Pe(8, 4)
            ReDim Ps(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    Pe(i, j) = 0
                    Ps(i, j) = 0
                Next j
            Next i
            ReDim Me_(4)
            ReDim Ms(4)
            ReDim SA(4)
            ReDim SB(4)
            ReDim B(4)
            ReDim h(4)
            ReDim dA(4)
            ReDim dB(4)
            ReDim Tas(4)
            ReDim pw(4)
            ReDim Mud(4)
            ReDim Md(4)
            ReDim MdMud(4)
            ReDim Jd(4)
            For i As Integer = 0 To 4
                Me_(i) = 0
                Ms(i) = 0
                SA(i) = 0
                SB(i) = 0
                B(i) = 0
                h(i) = 0
                dA(i) = 0
                dB(i) = 0
                Tas(i) = 0
                pw(i) = 0
                Mud(i) = 0
                Md(i) = 0
                MdMud(i) = 0
                Jd(i) = ""
            Next i
            Tk1 = 0
            Tk2 = 0
            Tpt = 0
            ReDim K1(4)
            ReDim K2(4)
            ReDim K3(4)
            ReDim Nn(4)
            ReDim cc(4)
            ReDim Cf(4)
            ReDim Fi(4)
            ReDim Kk(4)
            ReDim Jj(4)
            ReDim Se(4)
            ReDim Ef(4)
            ReDim Ww(4)
            ReDim Ks(4)
            ReDim wm(4)
            ReDim Js(4)
            For i As Integer = 0 To 4
                K1(i) = 0
                K2(i) = 0
                K3(i) = 0
                Nn(i) = 0
                cc(i) = 0
                Cf(i) = 0
                Fi(i) = 0
                Kk(i) = 0
                Jj(i) = 0
                Se(i) = 0
                Ef(i) = 0
                Ww(i) = 0
                Ks(i) = 0
                wm(i) = 0
                ' Js is a String array, so assigning 0 under Option Strict Off stores the text
                ' "0", whereas the other verdict arrays start as empty strings.
                Js(i) = 0
            Next i
            ReDim BTd(4, 2)
            ReDim BTp(4, 2)
            ReDim BTn(4, 2)
            ReDim BTa(4, 2)
            ReDim Av(4, 2)
            ReDim dMd(4, 2)
            ReDim Vd_O(4, 2)
            ReDim Fdd(4, 2)
            ReDim BTw(4, 2)
            ReDim Fvcd(4, 2)
            ReDim Vcd(4, 2)
            ReDim Vd(4, 2)
            ReDim VdVcd(4, 2)
            ReDim JAS(4, 2)
            ReDim hhS(4, 2)
            ReDim dBS(4, 2)
            ReDim pwS(4, 2)
            For i As Integer = 0 To 4
                For j As Integer = 0 To 2
                    BTd(i, j) = 0
                    BTp(i, j) = 0
                    BTn(i, j) = 0
                    BTa(i, j) = 0
                    Av(i, j) = 0
                    dMd(i, j) = 0
                    Vd_O(i, j) = 0
                    Fdd(i, j) = 0
                    BTw(i, j) = 0
                    Fvcd(i, j) = 0
                    Vcd(i, j) = 0
                    Vd(i, j) = 0
                    VdVcd(i, j) = 0
                    JAS(i, j) = ""
                    hhS(i, j) = 0
                    dBS(i, j) = 0
                    pwS(i, j) = 0
                Next j
            Next i
            ReDim JION(4)
            ReDim HNT(4)
            ReDim Cd(4)
            ReDim dd(4)
            ReDim WL(4)
            For i As Integer = 0 To 4
                JION(i) = ""
                HNT(i) = 0
                Cd(i) = 0
                dd(i) = 0
                WL(i) = 0
            Next i
            ReDim SC_HS(4)
            ReDim SC_HV(4)
            ReDim SC_V(4)
            ReDim SC_GV(4)
            ReDim SC_4Fck(4)
            For i As Integer = 0 To 4
                SC_HS(i) = ""
                SC_HV(i) = 0
                SC_V(i) = 0
                SC_GV(i) = 0
                SC_4Fck(i) = 0
            Next i
            ReDim Vsd(1, 1)
            ReDim Vyd(1, 1)
            For i As Integer = 0 To 1
                For j As Integer = 0 To 1
                    Vsd(i, j) = 0
                    Vyd(i, j) = 0
                Next j
            Next i
        End Sub
    End Structure
    '%%%%%%%%%%%%%%%%%%%%%%%'%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
    ' structure   ：ユーザ定義型 end
    '%%%%%%%%%%%%%%%%%%%%%%%'%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%

End Module
