' Runs a working-stress check of a bottom slab (底版) and a footing over unit width. Each property
' builds design loads and picks the governing case. It turns that case into bending moment and
' shear, then derives steel area, steel ratio, neutral-axis ratio k, lever-arm factor j, and the
' steel, concrete, shear and bond stresses. comp検討底版 and comp検討フーチング recompute the whole chain on
' every read and return only the one value chosen by item, so filling a table costs one full
' calculation per item. compフーチング位置 supplies the two footing load positions. When Marume_Sw is 1,
' almost every intermediate passes through Marume.funMarume before it feeds the next step, so
' downstream results depend on that switch.
Option Strict Off
Option Explicit On

Imports WLB_SI4.LEnum

Partial Module mdl構造体LB
    Partial Structure LB_Para

        ''' <summary>
        ''' Checks two sections in one pass. Index 0 uses the upper reinforcement arrays and index 1
        ''' the 下側 arrays. The 海 items return index 1 and the other items return index 0. An item
        ''' outside the listed cases only shows a message box, and the Get then ends without a
        ''' Return, so the property yields 0.
        ''' </summary>
        ReadOnly Property comp検討底版(ByVal no As Integer, ByVal item As enm検討前壁) As Double
            Get
                Dim WorkKoban(20) As Double
                Dim MyClHan(2) As Double
                Dim WKaburi(2) As Double
                Dim WYKAKuSelf(2) As Double
                Dim WYKAKuHukw(2) As Double
                Dim WYKAKuCen(2) As Double
                Dim WyWEKAH(2) As Double
                Dim WyWQQHi(2) As Double
                Dim WyWQyHi(2) As Double
                Dim WyWQHi(2) As Double
                Dim WyWQFi(2) As Double
                Dim WyWQBi(2) As Double
                Dim WyQfi(2) As Double
                Dim WyQBi(2) As Double
                Dim WyHKAKuCen(2) As Double
                Dim WyJQyi2(2) As Double
                Dim WyJmt(2) As Double
                Dim WyJQy(2) As Double
                Dim midL As Double
                Dim L1 As Double
                Dim L2 As Double
                Dim itainx As Integer
                Dim itainx1 As Integer
                Dim itainx2 As Integer
                Dim 検討底版位置 As Double

                検討底版位置 = comp底版位置(no)
                ' midL is half the total width and is the cantilever span when NFhk is 0. It is
                ' returned as ekf長さ whatever the layout.
                midL = Me(enm寸法.esz全巾) / 2#

                WorkKoban(0) = 底版合成荷重2007(no, 検討底版位置, enm荷重.ekj常時)           '底版　上載荷重 (ﾂﾎﾞﾐ)
                ' The second load is the 引波時 case when 検討パターン is 2 and the 地震時 case otherwise,
                ' including pattern 0, where it is computed but never chosen as the design load.
                WorkKoban(1) = 底版合成荷重2007(no, 検討底版位置, IIf(検討パターン = 2, enm荷重.ekj引波時, enm荷重.ekj地震時))
                ' Dividing the extraordinary load by 1.5 (or by 1 for pattern 2) lets it be
                ' compared directly with the ordinary load; e.g. a seismic load of 4.5 becomes
                ' 3.0.
                Dim WK地震KS As Double = IIf(検討パターン = 2, 1, 1.5)                        '地震割増率
                WorkKoban(2) = WorkKoban(1) / WK地震KS

                If Marume_Sw = 1 Then
                    WorkKoban(2) = Marume.funMarume(WorkKoban(2), 0.001, 0)
                End If


                '荷重の大きいほうで検討
                If 検討パターン = 0 Then
                    WorkKoban(3) = WorkKoban(0)
                Else
                    ' The larger magnitude wins but its sign is kept, because that sign later
                    ' decides the moment directions; e.g. ordinary −2.0 against reduced 1.8
                    ' selects −2.0.
                    WorkKoban(3) = IIf(Math.Abs(WorkKoban(0)) > Math.Abs(WorkKoban(2)), WorkKoban(0), WorkKoban(2))
                End If

                If NFhk = 0 Then
                    ' Cantilever of length midL under uniform load gives M = wL²/2 and Q = wL;
                    ' e.g. w = 3 and total width 4 give midL 2, M 6 and Q 6. Index 1 stays 0 in
                    ' this layout.
                    WyJmt(0) = 0.5 * WorkKoban(3) * midL ^ 2                     'Wの単位：tf/m2  M:=tf-m
                    WyJQy(0) = WorkKoban(3) * midL                    'Wの単位：tf/m2  Q:=tf
                    If Marume_Sw = 1 Then
                        WyJmt(0) = Marume.funMarume(WyJmt(0), 0.001, 0)
                        WyJQy(0) = Marume.funMarume(WyJQy(0), 0.001, 0)
                    End If
                Else
                    '扶壁式の場合は片持ちとはりで計算する
                    L1 = Me(enm寸法.esz張出長)
                    L2 = Me(enm寸法.esz扶壁間長)
                    ' For a positive load, index 0 gets the span value and index 1 the overhang or
                    ' support value. A non-positive load swaps them, which keeps index 0 the
                    ' positive moment whenever L2 exceeds 2·L1.
                    If WorkKoban(3) > 0 Then
                        If mdl変数.LB.扶壁二枚単純ばりSw <> 1 Then
                            ' Span L2 with overhangs L1 gives a span moment of w(L2² − 4L1²)/8 and
                            ' an overhang moment of −wL1²/2; e.g. w = 2, L1 = 0.5 and L2 = 3 give
                            ' 2.0 and −0.25, with shears of ±3.0.
                            WyJmt(0) = 0.125 * WorkKoban(3) * (L2 ^ 2 - 4 * L1 ^ 2) 'Wの単位：tf/m2  M:=tf-m
                            WyJmt(1) = -0.5 * WorkKoban(3) * L1 ^ 2                     'Wの単位：tf/m2  M:=tf-m
                            WyJQy(0) = 0.5 * WorkKoban(3) * L2                    'Wの単位：tf/m2  Q:=tf
                            WyJQy(1) = -0.5 * WorkKoban(3) * L2
                        Else
                            ' With 扶壁二枚単純ばりSw = 1, fixed-end beam coefficients are used instead
                            ' and L1 is ignored: wL²/24 at mid-span and −wL²/12 at the supports;
                            ' e.g. w = 2 and L2 = 3 give 0.75 and −1.5.
                            WyJmt(0) = WorkKoban(3) * L2 ^ 2 / 24 'Wの単位：tf/m2  M:=tf-m
                            WyJmt(1) = -WorkKoban(3) * L2 ^ 2 / 12                     'Wの単位：tf/m2  M:=tf-m
                            WyJQy(0) = 0.5 * WorkKoban(3) * L2                    'Wの単位：tf/m2  Q:=tf
                            WyJQy(1) = -0.5 * WorkKoban(3) * L2
                        End If
                    Else
                        If mdl変数.LB.扶壁二枚単純ばりSw <> 1 Then
                            WyJmt(0) = -0.5 * WorkKoban(3) * L1 ^ 2
                            WyJmt(1) = 0.125 * WorkKoban(3) * (L2 ^ 2 - 4 * L1 ^ 2)
                            WyJQy(0) = -0.5 * WorkKoban(3) * L2
                            WyJQy(1) = 0.5 * WorkKoban(3) * L2
                        Else
                            WyJmt(0) = -WorkKoban(3) * L2 ^ 2 / 12 'Wの単位：tf/m2  M:=tf-m
                            WyJmt(1) = WorkKoban(3) * L2 ^ 2 / 24 'Wの単位：tf/m2  M:=tf-m
                            WyJQy(0) = -0.5 * WorkKoban(3) * L2
                            WyJQy(1) = 0.5 * WorkKoban(3) * L2
                        End If
                    End If
                    If Marume_Sw = 1 Then
                        WyJmt(0) = Marume.funMarume(WyJmt(0), 0.001, 0)
                        WyJmt(1) = Marume.funMarume(WyJmt(1), 0.001, 0)
                        WyJQy(0) = Marume.funMarume(WyJQy(0), 0.001, 0)
                        WyJQy(1) = Marume.funMarume(WyJQy(1), 0.001, 0)
                    End If
                End If

                ' Both indices get the same section check, with a width of 100 and the slab
                ' thickness multiplied by 100.
                For itainx = 0 To 1
                    WyQfi(itainx) = 100                         'ｂ:=単位幅
                    ' Despite its name, 15 is the n that multiplies the steel ratio p in k = √(2np
                    ' + (np)²) − np below, not a cover.
                    WKaburi(itainx) = 15
                    WYKAKuSelf(itainx) = Me(enm寸法.esz底版厚) * 100
                    ' Reinforcement arrays are read at row no − 1. The exception is no = 3 with
                    ' 検討底版 = 0, which reads row 1, the same row as no = 2.
                    Dim iBase As Integer = IIf(検討底版 = 0 And no = 3, 1, no - 1)

                    ' The two bar types are ordered so that itainx1 holds the larger type index.
                    ' That type decides the cover and the diameter in MyClHan(1).
                    If itainx = 0 Then
                        itainx1 = 底版鉄筋種別(iBase, 0)
                        itainx2 = 底版鉄筋種別(iBase, 1)
                        If 底版鉄筋種別(iBase, 0) < 底版鉄筋種別(iBase, 1) Then
                            itainx1 = 底版鉄筋種別(iBase, 1)
                            itainx2 = 底版鉄筋種別(iBase, 0)
                        End If
                    Else
                        itainx1 = 底版鉄筋種別下側(iBase, 0)
                        itainx2 = 底版鉄筋種別下側(iBase, 1)
                        If 底版鉄筋種別下側(iBase, 0) < 底版鉄筋種別下側(iBase, 1) Then
                            itainx1 = 底版鉄筋種別下側(iBase, 1)
                            itainx2 = 底版鉄筋種別下側(iBase, 0)
                        End If
                    End If
                    MyClHan(1) = mdlTypedef1.鉄筋径(itainx1, eti鉄筋Info.実径)
                    ' A second type of 0 means a single bar size: the first diameter is reused,
                    ' and the area formula still counts two sets of bars.
                    MyClHan(2) = IIf(itainx2 > 0, mdlTypedef1.鉄筋径(itainx2, eti鉄筋Info.実径), MyClHan(1))


                    ' For the cantilever, the moment sign picks the cover entry: a positive moment
                    ' uses entry 3 and any other uses entry 2. Index 1 has zero moment in this
                    ' layout, so it always takes entry 2.
                    If NFhk = 0 Then
                        If WyJmt(itainx) > 0 Then
                            If mdl変数.LB.有効かぶりSw = 0 Then
                                ' Bar types up to Kaburi_Max add a fixed 1 to the cover. Larger
                                ' types add the diameter divided by 20, which is then processed by
                                ' funMarume with 0.1; e.g. a diameter of 29 adds 1.45.
                                If itainx1 <= Kaburi_Max Then
                                    WYKAKuHukw(itainx) = かぶり(3) + 1
                                Else
                                    WYKAKuHukw(itainx) = Marume.funMarume(かぶり(3) + MyClHan(1) / 20#, 0.1, 2)
                                End If
                            Else
                                WYKAKuHukw(itainx) = 有効かぶり(3)
                            End If
                        Else
                            If mdl変数.LB.有効かぶりSw = 0 Then
                                If itainx1 <= Kaburi_Max Then
                                    WYKAKuHukw(itainx) = かぶり(2) + 1
                                Else
                                    WYKAKuHukw(itainx) = Marume.funMarume(かぶり(2) + MyClHan(1) / 20#, 0.1, 2)
                                End If
                            Else

                                WYKAKuHukw(itainx) = 有効かぶり(2)
                            End If
                        End If
                        ' The effective depth is the thickness minus the cover to the bar centre;
                        ' e.g. a thickness of 0.8 gives 80, and a cover of 8 leaves 72.
                        WYKAKuCen(itainx) = WYKAKuSelf(itainx) - WYKAKuHukw(itainx)
                        '扶壁式の場合
                    Else
                        ' In the counterfort layout the cover entry depends only on the index, not
                        ' on the moment sign: index 0 uses entry 2 and index 1 uses entry 3.
                        If itainx = 0 Then
                            '扶壁式の場合は海側で引張鉄筋になるのでtempは海側
                            If mdl変数.LB.有効かぶりSw = 0 Then
                                If itainx1 <= Kaburi_Max Then
                                    WYKAKuHukw(itainx) = かぶり(2) + 1
                                Else
                                    WYKAKuHukw(itainx) = Marume.funMarume(かぶり(2) + MyClHan(1) / 20#, 0.1, 2)
                                End If

                            Else

                                WYKAKuHukw(itainx) = 有効かぶり(2)
                            End If
                        Else
                            If mdl変数.LB.有効かぶりSw = 0 Then
                                If itainx1 <= Kaburi_Max Then
                                    WYKAKuHukw(itainx) = かぶり(3) + 1
                                Else
                                    WYKAKuHukw(itainx) = Marume.funMarume(かぶり(3) + MyClHan(1) / 20#, 0.1, 2)
                                End If

                            Else

                                WYKAKuHukw(itainx) = 有効かぶり(3)
                            End If
                        End If
                        WYKAKuCen(itainx) = WYKAKuSelf(itainx) - WYKAKuHukw(itainx)
                    End If

                    If itainx = 0 Then
                        ' A zero pitch gives zero area and perimeter. Through the guards below,
                        ' the steel stress, concrete stress and bond stress then become 0, while
                        ' τc is still computed from Q.
                        If 底版鉄筋ピッチ(iBase) = 0 Then
                            WyWQBi(itainx) = 0
                            WyHKAKuCen(itainx) = 0
                        Else
                            ' Each bar size contributes π(d/20)² counted 500/pitch times, so the
                            ' two sizes alternate and together make 1000/pitch bars; e.g.
                            ' diameters 22 and 19 at a pitch of 250 give 7.603 + 5.671 = 13.27.
                            WyWQBi(itainx) = (MyClHan(1) / 20) ^ 2 * Math.PI * 500 / 底版鉄筋ピッチ(iBase) + (MyClHan(2) / 20#) ^ 2 * Math.PI * 500 / 底版鉄筋ピッチ(iBase)
                            ' The perimeter per bar is π·d/10, passed through funMarume with step
                            ' 1, then multiplied by the same 500/pitch count. It feeds only the
                            ' bond stress τ0.
                            WyHKAKuCen(itainx) = Marume.funMarume(MyClHan(1) / 10 * Math.PI, 1, 0) * 500 / 底版鉄筋ピッチ(iBase) + Marume.funMarume(MyClHan(2) / 10 * Math.PI, 1, 0) * 500 / 底版鉄筋ピッチ(iBase)
                        End If
                    Else
                        If 底版鉄筋ピッチ下側(iBase) = 0 Then
                            WyWQBi(itainx) = 0
                            WyHKAKuCen(itainx) = 0
                        Else
                            WyWQBi(itainx) = (MyClHan(1) / 20) ^ 2 * Math.PI * 500 / 底版鉄筋ピッチ下側(iBase) + (MyClHan(2) / 20) ^ 2 * Math.PI * 500 / 底版鉄筋ピッチ下側(iBase)
                            WyHKAKuCen(itainx) = Marume.funMarume(MyClHan(1) / 10 * Math.PI, 1, 0) * 500 / 底版鉄筋ピッチ下側(iBase) + Marume.funMarume(MyClHan(2) / 10 * Math.PI, 1, 0) * 500 / 底版鉄筋ピッチ下側(iBase)
                        End If
                    End If
                    If Marume_Sw = 1 Then
                        WyWQBi(itainx) = Marume.funMarume(WyWQBi(itainx), 0.01, 0)
                        WyHKAKuCen(itainx) = Marume.funMarume(WyHKAKuCen(itainx), 0.01, 0)
                    End If
                    ' The steel ratio is p = As/(b·d); e.g. 13.27/(100 × 72) = 0.001843.
                    If WYKAKuCen(itainx) * WyQfi(itainx) = 0 Then
                        WyWQFi(itainx) = 0
                    Else
                        WyWQFi(itainx) = WyWQBi(itainx) / (WYKAKuCen(itainx) * WyQfi(itainx))
                    End If
                    If Marume_Sw = 1 Then
                        WyWQFi(itainx) = Marume.funMarume(WyWQFi(itainx), 0.00001, 0)
                    End If
                    ' With n = 15, p = 0.001843 gives np = 0.02765 and k ≈ 0.2091.
                    WyWEKAH(itainx) = Math.Sqrt(2 * WKaburi(itainx) * WyWQFi(itainx) + (WKaburi(itainx) * WyWQFi(itainx)) ^ 2) - WKaburi(itainx) * WyWQFi(itainx)
                    If Marume_Sw = 1 Then
                        WyWEKAH(itainx) = Marume.funMarume(WyWEKAH(itainx), 0.00001, 0)
                    End If
                    ' The lever-arm factor is j = 1 − k/3; e.g. k = 0.2091 gives j ≈ 0.9303.
                    WyJQyi2(itainx) = 1 - WyWEKAH(itainx) / 3
                    If Marume_Sw = 1 Then
                        WyJQyi2(itainx) = Marume.funMarume(WyJQyi2(itainx), 0.00001, 0)
                    End If

                    If WyWQBi(itainx) * WyJQyi2(itainx) * WYKAKuCen(itainx) = 0 Then
                        WyWQHi(itainx) = 0
                    Else
                        ' The steel stress is σs = M/(As·j·d), with As multiplied by 100, d by 10
                        ' and M by 10⁶ so that all terms share one unit scale. The sign of M
                        ' survives until Math.Abs at the return.
                        WyWQHi(itainx) = WyJmt(itainx) * 1000000.0# / (WyWQBi(itainx) * 100 * WyJQyi2(itainx) * WYKAKuCen(itainx) * 10)
                    End If
                    If Marume_Sw = 1 Then
                        WyWQHi(itainx) = Marume.funMarume(WyWQHi(itainx), 0.1, 0)
                    End If
                    If WyWEKAH(itainx) * WyJQyi2(itainx) * WyQfi(itainx) * WYKAKuCen(itainx) ^ 2 = 0 Then
                        WyWQyHi(itainx) = 0
                    Else
                        ' The concrete stress is σc = 2M/(k·j·b·d²), with the same scaling of b
                        ' and d.
                        WyWQyHi(itainx) = 2 * WyJmt(itainx) * 1000000.0# / (WyWEKAH(itainx) * WyJQyi2(itainx) * WyQfi(itainx) * 10 * ((WYKAKuCen(itainx)) * 10) ^ 2)
                    End If
                    If Marume_Sw = 1 Then
                        WyWQyHi(itainx) = Marume.funMarume(WyWQyHi(itainx), 0.1, 0)
                    End If
                    If WyQfi(itainx) * WyJQyi2(itainx) * WYKAKuCen(itainx) = 0 Then
                        WyWQQHi(itainx) = 0
                    Else
                        ' The shear stress is τc = Q/(b·j·d). It keeps the sign of Q until the
                        ' return.
                        WyWQQHi(itainx) = WyJQy(itainx) * 1000.0# / (WyQfi(itainx) * 10 * WyJQyi2(itainx) * WYKAKuCen(itainx) * 10)
                    End If
                    If Marume_Sw = 1 Then
                        WyWQQHi(itainx) = Marume.funMarume(WyWQQHi(itainx), 0.01, 0)
                    End If
                    If WyHKAKuCen(itainx) * WyJQyi2(itainx) * WYKAKuCen(itainx) = 0 Then
                        WyQBi(itainx) = 0
                    Else
                        ' The bond stress is τ0 = |Q|/(U·j·d), where U is the summed perimeter, so
                        ' it is 0 whenever there are no bars.
                        WyQBi(itainx) = Math.Abs(WyJQy(itainx)) * 1000.0# / (WyHKAKuCen(itainx) * 10 * WyJQyi2(itainx) * WYKAKuCen(itainx) * 10)
                    End If
                    If Marume_Sw = 1 Then
                        WyQBi(itainx) = Marume.funMarume(WyQBi(itainx), 0.01, 0)
                    End If
                Next

                Select Case item
                    Case enm検討前壁.ekf長さ
                        Return midL
                    Case enm検討前壁.ekf常時
                        Return WorkKoban(0)
                    Case enm検討前壁.ekf地震時
                        Return WorkKoban(1)
                    Case enm検討前壁.ekf残留水圧
                        Return WorkKoban(2)
                    Case enm検討前壁.ekf荷重
                        Return WorkKoban(3)
                    Case enm検討前壁.ekfモーメント
                        Return WyJmt(0)
                    Case enm検討前壁.ekfせん断力
                        Return WyJQy(0)
                    Case enm検討前壁.ekf単位巾
                        Return WyQfi(0)
                    Case enm検討前壁.ekf版厚
                        Return WYKAKuSelf(0)
                    Case enm検討前壁.ekfかぶり
                        Return WYKAKuHukw(0)
                    Case enm検討前壁.ekf有効高
                        Return WYKAKuCen(0)
                    Case enm検討前壁.ekf断面積
                        Return WyWQBi(0)
                    Case enm検討前壁.ekf鉄筋比
                        Return WyWQFi(0)
                    Case enm検討前壁.ekf中立軸比
                        Return WyWEKAH(0)
                    Case enm検討前壁.ekfj
                        Return WyJQyi2(0)
                    Case enm検討前壁.ekfσs
                        Return Math.Abs(WyWQHi(0))
                    Case enm検討前壁.ekfσc
                        Return Math.Abs(WyWQyHi(0))
                    Case enm検討前壁.ekfτc
                        Return Math.Abs(WyWQQHi(0))
                    Case enm検討前壁.ekf周長
                        Return WyHKAKuCen(0)
                    Case enm検討前壁.ekfτ0
                        Return Math.Abs(WyQBi(0))
                    Case enm検討前壁.ekf張出長
                        Return L1
                    Case enm検討前壁.ekf扶壁間隔
                        Return L2
                    '扶壁
                    Case enm検討前壁.ekfモーメント海
                        Return WyJmt(1)
                    Case enm検討前壁.ekfせん断力海
                        Return WyJQy(1)
                    Case enm検討前壁.ekf単位巾海
                        Return WyQfi(1)
                    Case enm検討前壁.ekf版厚海
                        Return WYKAKuSelf(1)
                    Case enm検討前壁.ekfかぶり海
                        Return WYKAKuHukw(1)
                    Case enm検討前壁.ekf有効高海
                        Return WYKAKuCen(1)
                    Case enm検討前壁.ekf断面積海
                        Return WyWQBi(1)
                    Case enm検討前壁.ekf鉄筋比海
                        Return WyWQFi(1)
                    Case enm検討前壁.ekf中立軸比海
                        Return WyWEKAH(1)
                    Case enm検討前壁.ekfj海
                        Return WyJQyi2(1)
                    Case enm検討前壁.ekfσs海
                        Return Math.Abs(WyWQHi(1))
                    Case enm検討前壁.ekfσc海
                        Return Math.Abs(WyWQyHi(1))
                    Case enm検討前壁.ekfτc海
                        Return Math.Abs(WyWQQHi(1))
                    Case enm検討前壁.ekf周長海
                        Return WyHKAKuCen(1)
                    Case enm検討前壁.ekfτ0海
                        Return Math.Abs(WyQBi(1))
                    Case Else
                        ' This only shows a message; execution then leaves the Select and the Get
                        ' without a Return, so the result is 0.
                        MsgBox("検討底版番号が異常です(comp検討底版)", , "Property comp検討底版() Error")
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Positions 0 and the footing length are the two ends of the footing span that comp検討フーチング
        ''' loads. Position 2 returns the 全奥行 dimension and is not used in this file.
        ''' </summary>
        ReadOnly Property compフーチング位置(ByVal no As Integer) As Double
            Get
                Select Case no
                    Case 0
                        Return 0
                    Case 1
                        Return Me(enm寸法.eszフーチング長)
                    Case 2
                        Return Me(enm寸法.esz全奥行)
                    Case Else
                        MsgBox("項目名が異常です", , "Property compフーチング位置() Error")
                        ' Any other number shows a message and then executes Stop, which breaks
                        ' into an attached debugger.
                        Stop
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Checks one footing section: bar types, pitch and cover entry 5 are not indexed by any
        ''' argument. Local names map to results differently from comp検討底版 (here WyQfi is the steel
        ''' ratio and WyWQyHi the steel stress), so follow the final Select Case when changing
        ''' anything.
        ''' </summary>
        ReadOnly Property comp検討フーチング(ByVal item As enm検討フーチング) As Double
            Get
                Dim WPfJoW(20) As Double
                Dim MyClHan(2) As Double
                Dim WkJmt As Double
                Dim WkMXFUTIN_D As Double
                ' WkQfi is the width of 100 and WkKaburi is the n = 15 of the neutral-axis
                ' formula, as in comp検討底版.
                Dim WkQfi As Double = 100
                Dim WkKaburi As Double = 15
                Dim WkQy As Double
                Dim WkKaburi2 As Double
                Dim WkYKAKuHukw As Double
                Dim WkQBi As Double
                Dim WyQfi As Double
                Dim WyWEKAH As Double
                Dim WyJQyi2 As Double
                Dim WyWQyHi As Double
                Dim WyWQFi As Double
                Dim WyWQHi As Double
                Dim WkWQHi As Double
                Dim WyJmt(2) As Double
                Dim WyJQy(2) As Double
                Dim WyJQyi1(2) As Double
                Dim WkWQFi2 As Double
                Dim WkWEKAH2 As Double
                Dim WkWYKAKuCen As Double
                Dim WkWYKAKuCen2 As Double
                Dim WkHKAKuCen As Double
                Dim WkJQyi2 As Double
                Dim LZHKAKuSelf As Double
                Dim LZWYKAKuSelf As Double
                Dim FTINGQY As Double
                Dim WkWYKAKuSelf As Double

                Dim midTh As Double
                Dim L2 As Double
                Dim LZWQHi As Double

                Dim FtingL2 As Double
                Dim H2 As Double
                Dim HH2 As Double

                midTh = Me(enm寸法.eszフーチング長)

                ' 形状種類 0 adds the haunch to the thickness, 1 uses the plain thickness, and any
                ' other value gives a thickness of 0.
                If 形状種類 = 0 Then
                    WkWYKAKuSelf = (Me(enm寸法.eszフーチング厚) + Me(enm寸法.eszフーチングハンチ)) * 100
                    LZWYKAKuSelf = WkWYKAKuSelf
                    If mdl変数.LB.fudsw = 0 Then
                        ' With fudsw = 0, a haunch whose triple exceeds the footing length has its
                        ' added part capped at length/3; e.g. thickness 0.8, haunch 0.5 and length
                        ' 1.2 give (0.8 + 0.4)·100 = 120 instead of 130. These values come from
                        ' mdl変数.LB, not Me.
                        If mdl変数.LB(enm寸法.eszフーチングハンチ) * 3 - midTh > 0.0001 Then
                            LZWYKAKuSelf = (mdl変数.LB(enm寸法.eszフーチング厚) + Marume.funMarume(midTh / 3, 0.001, 1)) * 100
                        End If
                    End If
                ElseIf 形状種類 = 1 Then
                    WkWYKAKuSelf = Me(enm寸法.eszフーチング厚) * 100
                    LZWYKAKuSelf = WkWYKAKuSelf
                Else
                    WkWYKAKuSelf = 0
                    LZWYKAKuSelf = WkWYKAKuSelf
                End If


                ' Loads at position 0 go into entries 0 and 2, and loads at the footing length
                ' into entries 1 and 3. The extraordinary pair is 地震時 only for pattern 1; patterns
                ' 0 and 2 both use 引波時.
                WPfJoW(0) = フーチング合成荷重(compフーチング位置(0), enm荷重.ekj常時)
                WPfJoW(1) = フーチング合成荷重(compフーチング位置(1), enm荷重.ekj常時)
                If 検討パターン = 1 Then
                    WPfJoW(2) = フーチング合成荷重(compフーチング位置(0), enm荷重.ekj地震時)
                    WPfJoW(3) = フーチング合成荷重(compフーチング位置(1), enm荷重.ekj地震時)
                Else
                    WPfJoW(2) = フーチング合成荷重(compフーチング位置(0), enm荷重.ekj引波時)
                    WPfJoW(3) = フーチング合成荷重(compフーチング位置(1), enm荷重.ekj引波時)
                End If
                ' A trapezoidal load taken about the footing-length end gives M = (2p0 + p1)L²/6;
                ' e.g. p0 = 10, p1 = 4 and L = 2 give 16.
                WyJmt(0) = 1 / 6 * (2 * WPfJoW(0) + WPfJoW(1)) * midTh ^ 2
                WyJmt(1) = 1 / 6 * (2 * WPfJoW(2) + WPfJoW(3)) * midTh ^ 2
                If Marume_Sw = 1 Then
                    WyJmt(0) = Marume.funMarume(WyJmt(0), 0.001, 0)
                    WyJmt(1) = Marume.funMarume(WyJmt(1), 0.001, 0)
                End If
                Dim WK地震KS As Double = IIf(検討パターン = 2, 1, 1.5) '地震割増率
                ' WyJQy(1) holds the reduced extraordinary moment here, not a shear.
                WyJQy(1) = WyJmt(1) / WK地震KS
                If Marume_Sw = 1 Then
                    WyJQy(1) = Marume.funMarume(WyJQy(1), 0.001, 0)
                End If
                '検討モーメントの選定
                If 検討パターン = 0 Then
                    WkJmt = WyJmt(0)
                Else
                    ' The comparison is signed, not by magnitude as in comp検討底版; e.g. M0 = 16
                    ' against a seismic 21 reduced to 14 keeps 16.
                    WkJmt = IIf(WyJmt(0) > WyJQy(1), WyJmt(0), WyJQy(1))
                End If

                'せん断力の計算
                If mdl変数.LB.FcgSsw = 0 Then
                    ' With FcgSsw = 0 the shear is the whole trapezoid, ½(p0 + p1)L; e.g. 10, 4
                    ' and 2 give 14.
                    WkMXFUTIN_D = 0.5 * (WPfJoW(0) + WPfJoW(1)) * midTh
                    FTINGQY = 0.5 * (WPfJoW(2) + WPfJoW(3)) * midTh

                    If Marume_Sw = 1 Then
                        WkMXFUTIN_D = Marume.funMarume(WkMXFUTIN_D, 0.001, 0)
                        FTINGQY = Marume.funMarume(FTINGQY, 0.001, 0)
                    End If

                    WyJQyi1(1) = FTINGQY / WK地震KS
                    If Marume_Sw = 1 Then
                        WyJQyi1(1) = Marume.funMarume(WyJQyi1(1), 0.001, 0)
                    End If
                Else
                    ' Otherwise the section lies half the thickness in from the footing-length
                    ' end, and only the load beyond it counts. E.g. thickness 80 and L = 2 give L2
                    ' = 0.4, FtingL2 = 1.6, H2 = 4 + 6/2·0.4 = 5.2 and Q = ½(10 + 5.2)·1.6 =
                    ' 12.16.
                    L2 = WkWYKAKuSelf / 2# / 100
                    FtingL2 = midTh - L2
                    H2 = WPfJoW(1) + (WPfJoW(0) - WPfJoW(1)) / midTh * (L2)
                    HH2 = WPfJoW(3) + (WPfJoW(2) - WPfJoW(3)) / midTh * (L2)    '地震時

                    WkMXFUTIN_D = 0.5 * (WPfJoW(0) + H2) * (FtingL2)
                    FTINGQY = 0.5 * (WPfJoW(2) + HH2) * (FtingL2)
                    If Marume_Sw = 1 Then
                        WkMXFUTIN_D = Marume.funMarume(WkMXFUTIN_D, 0.001, 0)
                        FTINGQY = Marume.funMarume(FTINGQY, 0.001, 0)
                    End If

                    WyJQyi1(1) = FTINGQY / WK地震KS
                    If Marume_Sw = 1 Then
                        WyJQyi1(1) = Marume.funMarume(WyJQyi1(1), 0.001, 0)
                    End If
                End If

                '検討せん断力の選定
                If 検討パターン = 0 Then
                    WkQy = WkMXFUTIN_D
                Else
                    ' The shear case follows the moment decision, not the larger shear, so the
                    ' shear always comes from the same load case as the chosen moment.
                    WkQy = IIf(WyJmt(0) > WyJQy(1), WkMXFUTIN_D, WyJQyi1(1))
                End If

                '＜＜鉄筋量、有効高の計算＞＞

                '鉄筋量の計算
                WkKaburi2 = IIf(mdl変数.LB.FcgSsw = 0, 0#, (WkWYKAKuSelf * 0.5))

                If (mdl変数.LB.形状種類 = 0) Then
                    ' WkKaburi2 is 0 when FcgSsw is 0, otherwise half the thickness. For shape 0
                    ' the thickness is interpolated linearly at that distance from the root; e.g.
                    ' 80, 130, a length of 120 and 65 give 130 − 50/120·65 ≈ 102.92.
                    LZHKAKuSelf = (mdl変数.LB(enm寸法.eszフーチング厚) * 100 - LZWYKAKuSelf) / (mdl変数.LB(enm寸法.eszフーチング長) * 100) * WkKaburi2 + LZWYKAKuSelf
                ElseIf mdl変数.LB.形状種類 = 1 Then
                    LZHKAKuSelf = LZWYKAKuSelf
                Else
                    LZHKAKuSelf = 0
                End If


                ' LZWQHi is the thickness at the shear section. It and the depth WkWYKAKuCen2 feed
                ' only τc and τ0, while σs and σc use the root depth WkWYKAKuCen.
                LZWQHi = LZHKAKuSelf
                If Marume_Sw = 1 Then
                    LZWQHi = Marume.funMarume(LZWQHi, 0.1, 0)
                End If

                '下側鉄筋を大きい方に設定
                Dim FTNID1, FTNID2 As Integer
                ' As in the slab, the larger bar type goes first and sets the cover, and a second
                ' type of 0 reuses the first diameter.
                FTNID1 = フーチング鉄筋種別(0)
                FTNID2 = フーチング鉄筋種別(1)
                If フーチング鉄筋種別(0) < フーチング鉄筋種別(1) Then
                    FTNID1 = フーチング鉄筋種別(1)
                    FTNID2 = フーチング鉄筋種別(0)
                End If

                MyClHan(1) = mdlTypedef1.鉄筋径(FTNID1, eti鉄筋Info.実径)
                MyClHan(2) = IIf(FTNID2 > 0, mdlTypedef1.鉄筋径(FTNID2, eti鉄筋Info.実径), MyClHan(1))

                If mdl変数.LB.有効かぶりSw = 0 Then
                    If (FTNID1 <= Kaburi_Max) Then
                        WkYKAKuHukw = かぶり(5) + 1
                    Else
                        WkYKAKuHukw = Marume.funMarume(かぶり(5) + MyClHan(1) / 20#, 0.1, 2)
                    End If
                Else
                    WkYKAKuHukw = 有効かぶり(5)
                End If


                WkWYKAKuCen = LZWYKAKuSelf - WkYKAKuHukw
                WkWYKAKuCen2 = LZWQHi - WkYKAKuHukw


                ' These are the same alternating-bar area and perimeter formulas as in the slab. A
                ' zero pitch zeroes both the area and the perimeter.
                If フーチング鉄筋ピッチ = 0 Then
                    WkQBi = 0
                    WkHKAKuCen = 0
                Else
                    WkQBi = (MyClHan(1) / 20#) ^ 2 * Math.PI * 500 / フーチング鉄筋ピッチ + (MyClHan(2) / 20#) ^ 2 * Math.PI * 500 / フーチング鉄筋ピッチ
                    WkHKAKuCen = Marume.funMarume(MyClHan(1) / 10 * Math.PI, 1, 0) * 500 / フーチング鉄筋ピッチ + Marume.funMarume(MyClHan(2) / 10 * Math.PI, 1, 0) * 500 / フーチング鉄筋ピッチ
                End If
                If Marume_Sw = 1 Then
                    WkQBi = Marume.funMarume(WkQBi, 0.01, 0)
                    WkHKAKuCen = Marume.funMarume(WkHKAKuCen, 0.01, 0)
                End If

                If WkWYKAKuCen * WkQfi = 0 Then
                    WyQfi = 0
                Else
                    WyQfi = WkQBi / (WkWYKAKuCen * WkQfi)
                End If

                ' A second p, k and j chain is built on the shear-section depth, so τc and τ0 use
                ' a lever arm that matches that section.
                If WkWYKAKuCen2 * WkQfi = 0 Then
                    WkWQFi2 = 0
                Else
                    WkWQFi2 = WkQBi / (WkWYKAKuCen2 * WkQfi)
                End If

                If Marume_Sw = 1 Then
                    WyQfi = Marume.funMarume(WyQfi, 0.00001, 0)
                    WkWQFi2 = Marume.funMarume(WkWQFi2, 0.00001, 0)
                End If

                WyWEKAH = Math.Sqrt(2 * WkKaburi * WyQfi + (WkKaburi * WyQfi) ^ 2) - WkKaburi * WyQfi
                WkWEKAH2 = Math.Sqrt(2 * WkKaburi * WkWQFi2 + (WkKaburi * WkWQFi2) ^ 2) - WkKaburi * WkWQFi2
                If Marume_Sw = 1 Then
                    WyWEKAH = Marume.funMarume(WyWEKAH, 0.00001, 0)
                    WkWEKAH2 = Marume.funMarume(WkWEKAH2, 0.00001, 0)
                End If

                WyJQyi2 = 1 - WyWEKAH / 3
                WkJQyi2 = 1 - WkWEKAH2 / 3
                If Marume_Sw = 1 Then
                    WyJQyi2 = Marume.funMarume(WyJQyi2, 0.00001, 0)
                    WkJQyi2 = Marume.funMarume(WkJQyi2, 0.00001, 0)
                End If


                If WkQBi * WyJQyi2 * WkWYKAKuCen = 0 Then
                    WyWQyHi = 0
                Else
                    ' Steel stress, returned as ekmσs: M/(As·j·d) at the root depth.
                    WyWQyHi = WkJmt * 1000000.0# / (WkQBi * 100 * WyJQyi2 * WkWYKAKuCen * 10)
                End If
                If Marume_Sw = 1 Then
                    WyWQyHi = Marume.funMarume(WyWQyHi, 0.1, 0)
                End If


                If WyWEKAH * WyJQyi2 * WkQfi * WkWYKAKuCen ^ 2 = 0 Then
                    WyWQFi = 0
                Else
                    ' Concrete stress, returned as ekmσc: 2M/(k·j·b·d²) at the root depth.
                    WyWQFi = 2 * WkJmt * 1000000.0# / (WyWEKAH * WyJQyi2 * WkQfi * 10 * ((WkWYKAKuCen) * 10) ^ 2)
                End If
                If Marume_Sw = 1 Then
                    WyWQFi = Marume.funMarume(WyWQFi, 0.1, 0)
                End If


                If WkHKAKuCen * WkJQyi2 * WkWYKAKuCen2 = 0 Then
                    WyWQHi = 0
                Else
                    ' Bond stress, returned as ekmτ0: Q/(U·j·d), using the shear-section depth and
                    ' its own j.
                    WyWQHi = WkQy * 1000.0# / (WkHKAKuCen * 10 * WkJQyi2 * WkWYKAKuCen2 * 10)
                End If
                If Marume_Sw = 1 Then
                    WyWQHi = Marume.funMarume(WyWQHi, 0.01, 0)
                End If

                If WkQfi * WkJQyi2 * WkWYKAKuCen2 = 0 Then
                    WkWQHi = 0
                Else
                    ' Shear stress, returned as ekmτc: Q/(b·j·d), using the shear-section depth.
                    WkWQHi = WkQy * 1000.0# / (WkQfi * 10 * WkJQyi2 * WkWYKAKuCen2 * 10)
                End If

                If Marume_Sw = 1 Then
                    WkWQHi = Marume.funMarume(WkWQHi, 0.01, 0)
                End If


                ' ekmL2 returns FtingL2 and ekmH2 returns L2. When FcgSsw is 0, the P6, p6e, L2
                ' and H2 items stay 0, while the S items are still computed.
                Select Case item
                    Case enm検討フーチング.ekm長さ
                        Return midTh
                    Case enm検討フーチング.ekm常時p4
                        Return WPfJoW(0)
                    Case enm検討フーチング.ekm常時p5
                        Return WPfJoW(1)
                    Case enm検討フーチング.ekm地震時p4
                        Return WPfJoW(2)
                    Case enm検討フーチング.ekm地震時p5
                        Return WPfJoW(3)
                    Case enm検討フーチング.ekmモーメント常時
                        Return WyJmt(0)
                    Case enm検討フーチング.ekmモーメント地震時0
                        Return WyJmt(1)
                    Case enm検討フーチング.ekmモーメント地震時
                        Return WyJQy(1)
                    Case enm検討フーチング.ekmモーメント
                        Return WkJmt
                    Case enm検討フーチング.ekmせん断力常時
                        Return WkMXFUTIN_D
                    Case enm検討フーチング.ekmせん断力地震時0
                        Return FTINGQY
                    Case enm検討フーチング.ekmせん断力地震時
                        Return WyJQyi1(1)
                    Case enm検討フーチング.ekmせん断力
                        Return WkQy
                    Case enm検討フーチング.ekm単位巾
                        Return WkQfi
                    Case enm検討フーチング.ekm版厚
                        Return WkWYKAKuSelf
                    Case enm検討フーチング.ekm版厚補正後
                        Return LZWYKAKuSelf
                    Case enm検討フーチング.ekmかぶり
                        Return WkYKAKuHukw
                    Case enm検討フーチング.ekm有効高
                        Return WkWYKAKuCen
                    Case enm検討フーチング.ekm断面積
                        Return WkQBi
                    Case enm検討フーチング.ekm鉄筋比
                        Return WyQfi
                    Case enm検討フーチング.ekm中立軸比
                        Return WyWEKAH
                    Case enm検討フーチング.ekmj
                        Return WyJQyi2
                    Case enm検討フーチング.ekmσs
                        Return Math.Abs(WyWQyHi)
                    Case enm検討フーチング.ekmσc
                        Return Math.Abs(WyWQFi)
                    Case enm検討フーチング.ekmτc
                        Return Math.Abs(WkWQHi)
                    Case enm検討フーチング.ekm周長
                        Return WkHKAKuCen
                    Case enm検討フーチング.ekmτ0
                        Return Math.Abs(WyWQHi)
                    Case enm検討フーチング.ekmP6
                        Return H2
                    Case enm検討フーチング.ekmp6e
                        Return HH2
                    Case enm検討フーチング.ekmL2
                        Return FtingL2
                    Case enm検討フーチング.ekmH2
                        Return L2
                    Case enm検討フーチング.ekmhS
                        Return LZWQHi
                    Case enm検討フーチング.ekmdS
                        Return WkWYKAKuCen2
                    Case enm検討フーチング.ekmpS
                        Return WkWQFi2
                    Case enm検討フーチング.ekmkS
                        Return WkWEKAH2
                    Case enm検討フーチング.ekmjS
                        Return WkJQyi2
                    Case Else
                        MsgBox("検討フーチング番号が異常です", , "Property comp検討フーチング() Error")
                        ' After the message, Stop runs, so an unknown item breaks into an attached
                        ' debugger instead of returning 0 at once.
                        Stop
                End Select

            End Get
        End Property
    End Structure
End Module
