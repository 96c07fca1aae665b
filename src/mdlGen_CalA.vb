' Checks a retaining wall's front wall section by section: design material strengths, factored
' loads turned into bending moments and shears, ultimate bending ratios, steel stress and crack
' width, and concrete shear ratios. All state lives in the module-level Zr (materials) and Kja
' (per-section loads and results), so the routines share data only through these two variables.
' Set_Zairyou fills Zr, and Kja's arrays must be allocated by its ini before anything indexes
' them. CompKja_Mae must run before CompMud_Mae, which reads the moments and the bar data in Tk1,
' Tk2 and Tpt. CompW_Mae and CompVcd_Mae then reuse the Tas, pw and dB that CompMud_Mae writes.
Option Strict Off
Option Explicit On

Imports System.Math
Imports WLB.mdlFunction ''2017/07/06

Module mdlGen_CalA

    ''' <summary>
    ''' Holds the factored strengths. Slot 0 of fcd and fyd is built from column 0 of the row-0
    ''' material factors and slot 1 from column 1, and later routines pick between the two slots
    ''' with their s index.
    ''' </summary>
    Public Structure zairyou
        Dim fcd() As Double               ' 設計基準強度(圧縮)
        Dim fyd() As Double               ' 設計基準強度(引張)
        Dim Nn As Double                  ' ヤング係数比
        Dim fcdb As Double                ' 設計基準強度(基礎)
        Dim fydb As Double                ' 設計基準強度(基礎)
        Dim fydT As Double                ' 鉄筋_引張
        Dim fvydT As Double               ' 鉄筋_せん断

        ''' <summary>
        ''' ReDim(1) gives two-element arrays, indexes 0 and 1. This must run before fcd or fyd is
        ''' written, or those arrays are still Nothing.
        ''' </summary>
        Public Sub ini()

            ReDim fcd(1)
            ReDim fyd(1)
            For i As Integer = 0 To 1
                fcd(i) = 0.0#
                fyd(i) = 0.0#
            Next i
            Nn = 0.0#
            fcdb = 0.0#
            fydb = 0.0#
            fydT = 0.0#
            fvydT = 0.0#

        End Sub

    End Structure

    ''' <summary>
    ''' Per-section loads and results. The first index is the check section (ini sizes it to 9, but
    ''' the routines here use 0 to 3). The later indexes follow the loops of the routine that fills
    ''' each array. The four-index shear arrays add a fourth index for without (0) and with (1)
    ''' stirrups.
    ''' </summary>
    Public Structure maeheki_kajyu

        Dim D2() As Double               ' 前壁土圧(上載土・常時)
        Dim D3() As Double               ' 前壁土圧(上載土・地震時)2007/11/16
        Dim Z1() As Double               ' 前壁水圧(常時)
        Dim Z2() As Double               ' 前壁水圧(地震時)
        Dim Ds() As Double               ' 動水圧
        Dim DsY() As Double              '2016/10/27   'Ds梯形
        Dim Pe(,) As Double              '01/05/22
        Dim Ps(,) As Double              '01/05/22
        Dim Pe2(,) As Double              '06/04/11
        Dim Ps2(,) As Double              '06/04/11
        Dim Me_(,,) As Double             ' 前壁(曲げ)
        Dim Ms(,,) As Double             ' 前壁_ｽﾗﾌﾞ(曲げ)
        Dim Ve(,,) As Double             ' 前壁(せん断)
        Dim Vs(,,) As Double             ' 前壁_ｽﾗﾌﾞ(せん断)
        Dim B(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).B = 100 (cm)
        Dim h(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).h = hk    (cm)
        Dim dA(,,) As Double               '"   Tcb3_Mae( xxx , yyy , zzz).dA=hk-dd - Phi/2   (cm)
        Dim dB(,,) As Double               '"   Tcb3_Mae( xxx , yyy , zzz).dB=dd - Phi2/2    (cm)
        Dim Tas(,,) As Double              '"   Tcb3_Mae( xxx , yyy , zzz).tas = as     (cm2)
        Dim pw(,,) As Double               '"   Tcb3_Mae( xxx , yyy , zzz).pw = pw    (-)
        Dim Mud(,,) As Double              '"   Tcb3_Mae( xxx , yyy , zzz).Mud = Mud   (kN*m)
        Dim Md(,,) As Double               '"   Tcb3_Mae( xxx , yyy , zzz).Md= Me_     (kN*m)
        Dim MdMud(,,) As Double            '"   Tcb3_Mae( xxx , yyy , zzz).Md/Mud= Md/Mud(-)
        Dim Jd(,,) As String               '"   Tcb3_Mae( xxx , yyy , zzz).J2 = J2    (char)
        Dim Tk1(,) As Integer              ' 前壁(主鉄筋径)
        Dim Tk2(,) As Integer              ' 前壁(補助鉄筋径)
        Dim Tpt(,) As Double               ' 前壁(引張鉄筋比)
        Dim K1(,,) As Double              ' 前壁(K1・ｸｰﾗｰ係数)
        Dim K2(,,) As Double              ' 前壁(K2)
        Dim K3(,,) As Double              ' 前壁(K3)
        Dim Nn(,,) As Integer              ' 前壁(NN)
        Dim cc(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).c = かぶり(mm)
        Dim Cf(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).cf = 鉄筋中心間隔(mm)
        Dim Fi(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).fi = fi (mm)
        Dim Kk(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).K = K    (-)
        Dim Jj(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).J = J   (-)
        Dim Se(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).Sse = Sse   (Kpa)
        Dim Ef(,,) As Double               '"   Tcb3_Mae( xxx , yyy , zzz).Ef = Ef    (-)
        Dim Ww(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).Ww = Ww   (mm)
        Dim Ks(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).Ks = Ks   (N/mm2)
        Dim wm(,,) As Double               '"   Tcb3_Mae( xxx , yyy , zzz).wm = wm  (mm)
        Dim Js(,,) As String                '"   Tcb3_Mae( xxx , yyy , zzz).J4 = J4   (char)
        Dim BTd(,,,) As Double             '"   Tcb3_Mae( xxx , yyy , zzz, xxx).Btd = βd     (-)
        Dim BTp(,,,) As Double             '"   Tcb3_Mae( xxx , yyy , zzz, xxx).Btp = βp     (-)
        Dim BTn(,,,) As Double             '"   Tcb3_Mae( xxx , yyy , zzz, xxx).Btn = βn     (-)
        Dim Fvcd(,,,) As Double            '"   Tcb3_Mae( xxx , yyy , zzz, xxx).Fvcd = fvcd   (N/mm2)
        Dim Vcd(,,,) As Double             '"   Tcb3_Mae( xxx , yyy , zzz, xxx).Vcd = Vcd   (N/mm2)
        Dim Vd(,,,) As Double              '"   Tcb3_Mae( xxx , yyy , zzz, xxx).Vd = Vd   (N/mm2)
        Dim VdVcd(,,,) As Double           '"   Tcb3_Mae( xxx , yyy , zzz, xxx).VdVcd = Vd / Vcd
        Dim JAS(,,,) As String             '"   Tcb3_Mae( xxx , yyy , zzz, xxx).JAS = 判定(char)
        Dim JION(,,) As String             '"   Tcb3_Mae( xxx , yyy , zzz).JION = 判定(char)
        Dim HNT(,,) As Double              '"   Tcb3_Mae( xxx , yyy , zzz).HNT = NT/Clim
        Dim Cd(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).Cd = 鉄筋応力度
        Dim dd(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).dd = dd
        Dim WL(,,) As Double                '"   Tcb3_Mae( xxx , yyy , zzz).WL = WL
        Dim SC_HS(,,) As String               '変数削除するな。
        Dim SC_HV(,,) As Double               '2007条件時、常時
        Dim SC_V(,,) As Double
        Dim SC_GV(,,) As Double
        Dim SC_4Fck(,,) As Double

        ''' <summary>
        ''' Sizes every array to fixed bounds and clears it. The routines below write into these
        ''' arrays without ReDim, so this must run first, and running it again wipes all earlier
        ''' results.
        ''' </summary>
        Public Sub ini()

            ReDim D2(8)
            ReDim D3(8)
            ReDim Z1(8)
            ReDim Z2(8)
            ReDim Ds(8)
            ReDim DsY(8)
            For i As Integer = 0 To 8
                D2(i) = 0.0#
                D3(i) = 0.0#
                Z1(i) = 0.0#
                Z2(i) = 0.0#
                Ds(i) = 0.0#
                DsY(i) = 0.0#
            Next i

            ReDim Pe(8, 4)
            ReDim Ps(8, 4)
            ReDim Pe2(8, 4)
            ReDim Ps2(8, 4)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 5
                    Pe(8, 4) = 0.0#
                    Ps(8, 4) = 0.0#
                    Pe2(8, 4) = 0.0#
                    Ps2(8, 4) = 0.0#
                Next j
            Next i

            ReDim Me_(8, 4, 2)
            ReDim Ms(8, 4, 2)
            ReDim Ve(8, 4, 2)
            ReDim Vs(8, 4, 2)
            ReDim B(8, 4, 2)
            ReDim h(8, 4, 2)
            ReDim dA(8, 4, 2)
            ReDim dB(8, 4, 2)
            ReDim Tas(8, 4, 2)
            ReDim pw(8, 4, 2)
            ReDim Mud(8, 4, 2)
            ReDim Md(8, 4, 2)
            ReDim MdMud(8, 4, 2)
            ReDim Jd(8, 4, 2)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    For k As Integer = 0 To 2
                        Me_(i, j, k) = 0.0#
                        Ms(i, j, k) = 0.0#
                        Ve(i, j, k) = 0.0#
                        Vs(i, j, k) = 0.0#
                        B(i, j, k) = 0.0#
                        h(i, j, k) = 0.0#
                        dA(i, j, k) = 0.0#
                        dB(i, j, k) = 0.0#
                        Tas(i, j, k) = 0.0#
                        pw(i, j, k) = 0.0#
                        Mud(i, j, k) = 0.0#
                        Md(i, j, k) = 0.0#
                        MdMud(i, j, k) = 0.0#
                        Jd(i, j, k) = ""
                    Next k
                Next j
            Next i

            ReDim Tk1(8, 2)
            ReDim Tk2(8, 2)
            ReDim Tpt(8, 2)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 2
                    Tk1(i, j) = 0
                    Tk2(i, j) = 0
                    Tpt(i, j) = 0.0#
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
            ReDim Ef(8, 4, 2)
            ReDim Ww(8, 4, 2)
            ReDim Ks(8, 4, 2)
            ReDim wm(8, 4, 2)
            ReDim Js(8, 4, 2)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    For k As Integer = 0 To 2
                        K1(i, j, k) = 0.0#
                        K2(i, j, k) = 0.0#
                        K3(i, j, k) = 0.0#
                        Nn(i, j, k) = 0
                        cc(i, j, k) = 0.0#
                        Cf(i, j, k) = 0.0#
                        Fi(i, j, k) = 0.0#
                        Kk(i, j, k) = 0.0#
                        Jj(i, j, k) = 0.0#
                        Se(i, j, k) = 0.0#
                        Ef(i, j, k) = 0.0#
                        Ww(i, j, k) = 0.0#
                        Ks(i, j, k) = 0.0#
                        wm(i, j, k) = 0.0#
                        Js(i, j, k) = ""
                    Next k
                Next j
            Next i

            ' Bounds match CompVcd_Mae's loops: section x, bending slot s, face KK, and stirrup
            ' case T.
            ReDim BTd(4, 2, 2, 2)
            ReDim BTp(4, 2, 2, 2)
            ReDim BTn(4, 2, 2, 2)
            ReDim Fvcd(4, 2, 2, 2)
            ReDim Vcd(4, 2, 2, 2)
            ReDim Vd(4, 2, 2, 2)
            ReDim VdVcd(4, 2, 2, 2)
            ReDim JAS(4, 2, 2, 2)
            For i As Integer = 0 To 4
                For j As Integer = 0 To 2
                    For k As Integer = 0 To 2
                        For L As Integer = 0 To 2
                            BTd(i, j, k, L) = 0.0#
                            BTp(i, j, k, L) = 0.0#
                            BTn(i, j, k, L) = 0.0#
                            Fvcd(i, j, k, L) = 0.0#
                            Vcd(i, j, k, L) = 0.0#
                            Vd(i, j, k, L) = 0.0#
                            VdVcd(i, j, k, L) = 0.0#
                            JAS(i, j, k, L) = ""
                        Next L
                    Next k
                Next j
            Next i

            ReDim JION(8, 4, 2)
            ReDim HNT(8, 4, 2)
            ReDim Cd(8, 4, 2)
            ReDim dd(8, 4, 2)
            ReDim WL(8, 4, 2)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    For k As Integer = 0 To 2
                        JION(i, j, k) = ""
                        HNT(i, j, k) = 0.0#
                        Cd(i, j, k) = 0.0#
                        dd(i, j, k) = 0.0#
                        WL(i, j, k) = 0.0#
                    Next k
                Next j
            Next i

            ReDim SC_HS(8, 4, 2)
            ReDim SC_HV(8, 4, 2)
            ReDim SC_V(8, 4, 2)
            ReDim SC_GV(8, 4, 2)
            ReDim SC_4Fck(8, 4, 2)
            For i As Integer = 0 To 8
                For j As Integer = 0 To 4
                    For k As Integer = 0 To 2
                        SC_HS(i, j, k) = ""
                        SC_HV(i, j, k) = 0.0#
                        SC_V(i, j, k) = 0.0#
                        SC_GV(i, j, k) = 0.0#
                        SC_4Fck(i, j, k) = 0.0#
                    Next k
                Next j
            Next i


        End Sub

    End Structure


    Public GK_Flag As Boolean

    ''' <summary>
    ''' Written by Set_Zairyou and read by CompMud_Mae, CompW_Mae and CompVcd_Mae.
    ''' </summary>
    Public Zr As zairyou              '材料
    ''' <summary>
    ''' Holds loads from CompKja_Mae and the check results of the other routines, indexed by
    ''' section.
    ''' </summary>
    Public Kja As maeheki_kajyu       '添字変換後


#Region "材料"
    ''' <summary>
    ''' Divides characteristic strengths by the material factors, rounds the front/back wall values
    ''' to a 0.1 step, and computes the modular ratio Es/Ec. The foundation values are not rounded.
    ''' </summary>
    Public Sub Set_Zairyou()
        '***************************************
        '   材料強度
        '***************************************

        With Zr

            ' Resets Zr first, so a repeated call starts from zeros and freshly allocated arrays.
            .ini()

            '=== 前壁,後壁 =========================
            '   コンクリートの設計基準強度
            .fcd(0) = LB.Fck / LB.GmC(0, 0)       '[1] Fcd = Fck/γc
            ' Slot 1 differs from slot 0 only in using GmC(0, 1), the second column of the
            ' concrete factor row.
            .fcd(1) = LB.Fck / LB.GmC(0, 1)       '[1] Fcd = Fck/γc
            '   鉄筋の設計基準強度
            .fyd(0) = LB.Fyk1 / LB.GmS(0, 0)  ' [1] Fyd = Fyk/γs2
            .fyd(1) = LB.Fyk1 / LB.GmS(0, 1)  ' [1] Fyd = Fyk/γs2

            '   マルメ
            .fcd(0) = funMarume(.fcd(0), 0.1, 0)
            ' Rounding comes after the division, so every capacity computed later sees the rounded
            ' strengths.
            .fcd(1) = funMarume(.fcd(1), 0.1, 0)
            .fyd(0) = funMarume(.fyd(0), 0.1, 0)
            .fyd(1) = funMarume(.fyd(1), 0.1, 0)

            '   ヤング係数比
            .Nn = LB.Es / LB.Ec  ' [1] n = Es/Ec

            '=== 基礎 =======================================
            '   コンクリートの設計基準強度
            .fcdb = LB.Fck / LB.GmC(1, 0)       ' [1] Fcd = Fck/γc
            '   鉄筋の設計基準強度
            .fydb = LB.Fyk1 / LB.GmS(1, 0)      ' [1] Fyd = Fyk/γs2
            ' Fyk2 is taken without any material factor and is the only input to fvydT.
            .fydT = LB.Fyk2                          '2011/11/09
            ' Shear yield from tensile yield divided by √3; for example, 345 gives about 199.2.
            .fvydT = .fydT / System.Math.Sqrt(3.0#)  ' [1] fvyd = fyd/√3
            '==============================================
        End With

    End Sub
#End Region

#Region "前壁と後壁の外力添字変換"

    ''' <summary>
    ''' For each flagged section, samples earth pressure and residual water pressure at the section
    ''' level for the normal and seismic cases, plus dynamic water pressure. It combines them with
    ''' load factors into Pe (wall: slot 0 normal, slot 1 seismic) and Ps (slab: normal only). It
    ''' then converts them to per-unit-width moments and shears using either a cantilever model or a
    ''' span between counterforts.
    ''' </summary>
    Public Sub CompKja_Mae()
        ' Level at which the pressure functions are evaluated for the current section.
        Dim y As Double
        ' Span length: half the full width in the cantilever case, or the counterfort spacing
        ' otherwise.
        Dim d As Double
        ' Overhang length. It is set only when counterforts exist and otherwise stays 0, since it
        ' is used only in that branch.
        Dim e As Double         ' 2007/11/16

        '*** 添字変換 ***********************************************************************
        '※荷重の足し合わせについて
        '   扶壁間の場合
        '       断面の左半分と右半分では作用する荷重が異なる
        '           Me_(y, s, 0) : 負曲げモーメント
        '           Me_(y, s, 1) : 正曲げモーメント
        '           と置いた場合の負曲げモーメントを求めるために、負と正両方の荷重を圧し合わせていた
        '               ・常時 : σc0(y) = D2(x) - GoP(ult) * Z1(x)     組合せと、正・負と関係ない自重とで検討を行っていた
        '               ・正側：負曲げモーメントで大きい方を求めるには、σc0を正の方向に作用させても安全側
        '                       よって、σc0 = D2(x) + GoP(ult) * Z1(x)  とすればよい
        '                       ※正側曲げも同様
        '               ・負側：正曲げモーメントで大きい方を求めるには、σc0を負の方向に作用させても安全側
        '                       よって、σc0=D2(x) - GoP(ult) * Z1(x)   とすればよい?

        d = LB(LEnum.enm寸法.esz全巾) / 2.0#
        ' A nonzero NFhk switches the later moment formulas from the cantilever model to the
        ' between-counterfort model.
        If LB.NFhk <> 0 Then
            d = LB(LEnum.enm寸法.esz扶壁間長)
            e = LB(LEnum.enm寸法.esz張出長)
        End If

        ' Four sections only, so rows 4 to 8 of Kja's arrays stay untouched here.
        For x As Integer = 0 To 3       '端部先端・端部基部・中央先端・中央基部
            ' A section whose Flg is False keeps its previous (or ini-zeroed) loads and moments.
            If LB.mvar検討前壁(x).Flg = True Then
                ' Adds the section's Iti to 据付高() and the base slab thickness to get y.
                y = LB.mvar検討前壁(x).Iti + LB.据付高() + LB(LEnum.enm寸法.esz底版厚)
                Kja.D2(x) = LB.荷重土圧2(y, LEnum.enm荷重.ekj常時)
                Kja.D3(x) = LB.荷重土圧2(y, LEnum.enm荷重.ekj地震時)   ' 2007/11/16
                Kja.Z1(x) = LB.荷重残留水圧2(y, LEnum.enm荷重.ekj常時)
                Kja.Z2(x) = LB.荷重残留水圧2(y, LEnum.enm荷重.ekj地震時)   ' 2007/11/16
                ' DsY(x) and Ds(x) are passed to DousuiK, and Ds(x) is read below as the dynamic
                ' water pressure term.
                LB.DousuiK(y, Kja.DsY(x), Kja.Ds(x))

                '   主働土圧 + 静水圧
                Kja.Pe(x, 0) = LB.GfD(0, 0) * Kja.D2(x) + LB.GfS(0, 0) * Kja.Z1(x) 'ok
                '   主働土圧 + 静水圧 + 動水圧 + 地震時上載荷重   ' 2007/11/16
                Kja.Pe(x, 1) = LB.GfD(0, 1) * Kja.D3(x) + LB.GfS(0, 1) * Kja.Z2(x)
                ' Dynamic water pressure enters only the seismic wall load, and only when DsSw is
                ' 1.
                If LB.DsSw = 1 Then Kja.Pe(x, 1) = Kja.Pe(x, 1) + LB.GfDs(0, 1) * Kja.Ds(x)
                '   受働土圧 - 静水圧
                Kja.Ps(x, 0) = LB.GfD(1, 0) * Kja.D2(x) + LB.GfS(1, 0) * Kja.Z1(x)    ' 2007/11/16
                ' Marume_Sw = 1 rounds every intermediate to a 0.001 step, so final results depend
                ' on this switch.
                If Marume_Sw = 1 Then
                    Kja.Pe(x, 0) = funMarume(Kja.Pe(x, 0), 0.001)
                    Kja.Pe(x, 1) = funMarume(Kja.Pe(x, 1), 0.001)
                    Kja.Ps(x, 0) = funMarume(Kja.Ps(x, 0), 0.001)
                End If

                ' Pe2 and Ps2 keep the loads before the inclination scaling below.
                Kja.Pe2(x, 0) = Kja.Pe(x, 0) '06/04/11
                Kja.Pe2(x, 1) = Kja.Pe(x, 1) '06/04/11
                Kja.Ps2(x, 0) = Kja.Ps(x, 0) '06/04/11

                ' For shape 2 the loads are multiplied by the cosine of the wall inclination. Cos
                ' takes radians, so 0.1 gives 0.995, and a Pe of 10 becomes 9.95.
                If LB.形状種類 = 2 Then
                    Kja.Pe(x, 0) = Kja.Pe(x, 0) * Cos(LB.寸法2(LEnum.enm寸法2.est前壁傾斜角2))
                    Kja.Pe(x, 1) = Kja.Pe(x, 1) * Cos(LB.寸法2(LEnum.enm寸法2.est前壁傾斜角2))
                    Kja.Ps(x, 0) = Kja.Ps(x, 0) * Cos(LB.寸法2(LEnum.enm寸法2.est前壁傾斜角2))
                    If Marume_Sw = 1 Then
                        Kja.Pe(x, 0) = funMarume(Kja.Pe(x, 0), 0.001)
                        Kja.Pe(x, 1) = funMarume(Kja.Pe(x, 1), 0.001)
                        Kja.Ps(x, 0) = funMarume(Kja.Ps(x, 0), 0.001)
                    End If
                End If


                '   1)鉄筋量を決める元となり、全巾方向に配筋する場合
                '   2)それに伴い他の断面も全巾方向に同じ量の配筋をする場合
                '   　　⇒４隅全てが、支持されている場合は上記の方法がコスト的に
                '   　　　安いのと、計算する手間が省ける為
                '   ３)片持ち梁の場合単純ばりの１／４を行なう
                '       ⇒その時の荷重は、底版の荷重を係数の大きい方に片寄せ設計する事に
                '   ４）片持ち梁の場合[I]側の曲げは１／４を行い、[ｴﾙ]側は１／２を行なう

                If LB.NFhk = 0 Then  '片持ち梁（全巾を支えとする単純ばりの１／４とする）
                    '前壁
                    Kja.Me_(x, 0, 0) = 0.5 * Kja.Pe(x, 0) * d * d
                    ' Cantilever case: M = Pe·d²/2 and V = Pe·d, written only into third index 0.
                    ' For example, Pe 10 and d 2 give M 20 and V 20. The slab gets only the normal
                    ' case.
                    Kja.Me_(x, 1, 0) = 0.5 * Kja.Pe(x, 1) * d * d   ' 2007/11/16
                    '前壁スラブ
                    Kja.Ms(x, 0, 0) = 0.5 * Kja.Ps(x, 0) * d * d
                    ' Shear at the cantilever root equals the full load over the length d.
                    Kja.Ve(x, 0, 0) = Kja.Pe(x, 0) * d
                    Kja.Ve(x, 1, 0) = Kja.Pe(x, 1) * d
                    Kja.Vs(x, 0, 0) = Kja.Ps(x, 0) * d
                    ' Rounds only the six values that the cantilever branch wrote.
                    If Marume_Sw = 1 Then
                        Kja.Me_(x, 0, 0) = funMarume(Kja.Me_(x, 0, 0), 0.001)
                        Kja.Me_(x, 1, 0) = funMarume(Kja.Me_(x, 1, 0), 0.001)
                        Kja.Ms(x, 0, 0) = funMarume(Kja.Ms(x, 0, 0), 0.001)
                        Kja.Ve(x, 0, 0) = funMarume(Kja.Ve(x, 0, 0), 0.001)
                        Kja.Ve(x, 1, 0) = funMarume(Kja.Ve(x, 1, 0), 0.001)
                        Kja.Vs(x, 0, 0) = funMarume(Kja.Vs(x, 0, 0), 0.001)
                    End If
                Else
                    '扶壁間（基本単純ばりとする）

                    If LB.扶壁二枚単純ばりSw <> 1 Then
                        '前壁
                        Kja.Me_(x, 0, 0) = -0.5 * Kja.Pe(x, 0) * e * e
                        ' Third index 0 holds the overhang moment −Pe·e²/2 and index 1 the span
                        ' moment Pe·(d² − 4e²)/8. For example, Pe 10, d 4 and e 1 give −5 and 15.
                        Kja.Me_(x, 0, 1) = 0.125 * Kja.Pe(x, 0) * (d * d - 4.0# * e * e)
                        ' A negative span moment is moved to slot 0 when it is the more negative
                        ' one, and slot 1 is clamped to 0. For example, d 2 and e 1.5 give a span
                        ' of −6.25 against an overhang of −11.25, so slot 0 stays −11.25 and slot
                        ' 1 becomes 0.
                        If Kja.Me_(x, 0, 1) < 0.0# Then
                            '片持ちスラブと単純ばりが逆転した場合 '03/09/11
                            If Kja.Me_(x, 0, 1) < Kja.Me_(x, 0, 0) Then Kja.Me_(x, 0, 0) = Kja.Me_(x, 0, 1)
                            Kja.Me_(x, 0, 1) = 0.0#
                        End If
                        ' Support shears are ±Pe·d/2: slot 0 carries the negative sign and slot 1
                        ' the positive one.
                        Kja.Ve(x, 0, 0) = -0.5 * Kja.Pe(x, 0) * d
                        Kja.Ve(x, 0, 1) = 0.5 * Kja.Pe(x, 0) * d

                        ' Seismic wall case, using the same formulas and clamp with Pe(x, 1).
                        Kja.Me_(x, 1, 0) = -0.5 * Kja.Pe(x, 1) * e * e   ' 2007/11/16
                        Kja.Me_(x, 1, 1) = 0.125 * Kja.Pe(x, 1) * (d * d - 4.0# * e * e)   ' 2007/11/16
                        If Kja.Me_(x, 1, 1) < 0.0# Then
                            '片持ちスラブと単純ばりが逆転した場合 '03/09/11
                            If Kja.Me_(x, 1, 1) < Kja.Me_(x, 1, 0) Then Kja.Me_(x, 1, 0) = Kja.Me_(x, 1, 1)
                            Kja.Me_(x, 1, 1) = 0.0#
                        End If
                        Kja.Ve(x, 1, 0) = -0.5 * Kja.Pe(x, 1) * d
                        Kja.Ve(x, 1, 1) = 0.5 * Kja.Pe(x, 1) * d
                        '前壁スラブ
                        Kja.Ms(x, 0, 0) = -0.5 * Kja.Ps(x, 0) * e * e
                        Kja.Ms(x, 0, 1) = 0.125 * Kja.Ps(x, 0) * (d * d - 4.0# * e * e)
                        If Kja.Ms(x, 0, 1) < 0.0# Then
                            '片持ちスラブと単純ばりが逆転した場合 '03/09/11
                            If Kja.Ms(x, 0, 1) < Kja.Ms(x, 0, 0) Then Kja.Ms(x, 0, 0) = Kja.Ms(x, 0, 1)
                            Kja.Ms(x, 0, 1) = 0.0#
                        End If
                        Kja.Vs(x, 0, 0) = -0.5 * Kja.Ps(x, 0) * d
                        Kja.Vs(x, 0, 1) = 0.5 * Kja.Ps(x, 0) * d

                    Else                                       'W扶壁単純ばり（06/06/01)

                        ' Double-counterfort model: end moment −Pe·d²/12 and midspan moment
                        ' Pe·d²/24. For example, Pe 12 and d 3 give −9 and 4.5.
                        Kja.Me_(x, 0, 0) = -Kja.Pe(x, 0) * d * d / 12.0#
                        Kja.Me_(x, 0, 1) = Kja.Pe(x, 0) * d * d / 24.0#
                        ' Same clamp as above: a negative midspan value may replace the end moment
                        ' and is then set to 0.
                        If Kja.Me_(x, 0, 1) < 0.0# Then
                            '片持ちスラブと単純ばりが逆転した場合 '03/09/11
                            If Kja.Me_(x, 0, 1) < Kja.Me_(x, 0, 0) Then Kja.Me_(x, 0, 0) = Kja.Me_(x, 0, 1)
                            Kja.Me_(x, 0, 1) = 0.0#
                        End If
                        Kja.Ve(x, 0, 0) = -0.5 * Kja.Pe(x, 0) * d
                        Kja.Ve(x, 0, 1) = 0.5 * Kja.Pe(x, 0) * d

                        Kja.Me_(x, 1, 0) = -Kja.Pe(x, 1) * d * d / 12.0#   ' 2007/11/16
                        Kja.Me_(x, 1, 1) = Kja.Pe(x, 1) * d * d / 24.0#   ' 2007/11/16
                        If Kja.Me_(x, 1, 1) < 0.0# Then
                            '片持ちスラブと単純ばりが逆転した場合 '03/09/11
                            If Kja.Me_(x, 1, 1) < Kja.Me_(x, 1, 0) Then Kja.Me_(x, 1, 0) = Kja.Me_(x, 1, 1)
                            Kja.Me_(x, 1, 1) = 0.0#
                        End If
                        Kja.Ve(x, 1, 0) = -0.5 * Kja.Pe(x, 1) * d
                        Kja.Ve(x, 1, 1) = 0.5 * Kja.Pe(x, 1) * d
                        '前壁スラブ
                        Kja.Ms(x, 0, 0) = -Kja.Ps(x, 0) * d * d / 12.0#
                        Kja.Ms(x, 0, 1) = Kja.Ps(x, 0) * d * d / 24.0#
                        If Kja.Ms(x, 0, 1) < 0.0# Then
                            '片持ちスラブと単純ばりが逆転した場合 '03/09/11
                            If Kja.Ms(x, 0, 1) < Kja.Ms(x, 0, 0) Then Kja.Ms(x, 0, 0) = Kja.Ms(x, 0, 1)
                            Kja.Ms(x, 0, 1) = 0.0#
                        End If
                        Kja.Vs(x, 0, 0) = -0.5 * Kja.Ps(x, 0) * d
                        Kja.Vs(x, 0, 1) = 0.5 * Kja.Ps(x, 0) * d

                    End If

                    ' Rounds all twelve moments and shears from either counterfort branch.
                    If Marume_Sw = 1 Then
                        Kja.Me_(x, 0, 0) = funMarume(Kja.Me_(x, 0, 0), 0.001)
                        Kja.Me_(x, 0, 1) = funMarume(Kja.Me_(x, 0, 1), 0.001)
                        Kja.Me_(x, 1, 0) = funMarume(Kja.Me_(x, 1, 0), 0.001)
                        Kja.Me_(x, 1, 1) = funMarume(Kja.Me_(x, 1, 1), 0.001)
                        Kja.Ms(x, 0, 0) = funMarume(Kja.Ms(x, 0, 0), 0.001)
                        Kja.Ms(x, 0, 1) = funMarume(Kja.Ms(x, 0, 1), 0.001)
                        Kja.Ve(x, 0, 0) = funMarume(Kja.Ve(x, 0, 0), 0.001)
                        Kja.Ve(x, 0, 1) = funMarume(Kja.Ve(x, 0, 1), 0.001)
                        Kja.Ve(x, 1, 0) = funMarume(Kja.Ve(x, 1, 0), 0.001)
                        Kja.Ve(x, 1, 1) = funMarume(Kja.Ve(x, 1, 1), 0.001)
                        Kja.Vs(x, 0, 0) = funMarume(Kja.Vs(x, 0, 0), 0.001)
                        Kja.Vs(x, 0, 1) = funMarume(Kja.Vs(x, 0, 1), 0.001)
                    End If

                End If
            End If
        Next x

    End Sub
#End Region

#Region "前壁 ⇒ 応力度算出"
    ''' <summary>
    ''' For each face kk and section x, builds a 100 cm wide strip of wall-thickness depth and
    ''' derives cover, effective depth, steel area and steel ratio. From these it gets the ultimate
    ''' moment Mud, then compares it with the factored demand Md to give a ratio and a verdict.
    ''' </summary>
    Public Sub CompMud_Mae()
        '-- ３：応力度の計算 ------------------------------------

        Dim x As Integer  ' 端,中央
        ' s selects slot 0 or 1 of fyd, fcd, GkMid and GiA, and the second index of Me_, which
        ' CompKja_Mae fills from Pe(x, 0) and Pe(x, 1).
        Dim s As Integer  ' 内側(負曲げ)・外側(正曲げ)
        ' kk is also used as the third index of Me_, which picks the slot CompKja_Mae wrote (0 for
        ' the cantilever or overhang, 1 for the span).
        Dim kk As Integer ' 内面判定  ０：通常(両面配筋)、１：(片面配筋)、２：その他
        ' Declared with indexes 0 to 2, but only 0 and 1 are set. When SwGb is 0 both slots take
        ' GbA(0, 0); otherwise slot 1 takes GbA(0, 1).
        Dim GkMid(2) As Double  ' 常時:1.0  地震時:1.5     ' 2004.01.06

        '06.10.18 GK -->
        If LB.SwGb = 0 Then
            GkMid(0) = LB.GbA(0, 0)
            GkMid(1) = LB.GbA(0, 0)
        Else
            GkMid(0) = LB.GbA(0, 0)
            GkMid(1) = LB.GbA(0, 1)
        End If
        '06.10.18 GK <--


        For kk = 0 To 1

            For x = 0 To 3  '検討断面(４断面)

                ' A section is skipped when its value equals 1E-10 exactly. This is a strict
                ' Double equality, so a nearby value does not skip it.
                If LB.検討前壁(x) <> 1E-10 Then             '2017/10/31 追加

                    For s = 0 To 1  '負曲げ・正曲げ

                        '':Tcb3_Mae( , , ) のindex
                        'x       = x  (0〜3)    ・・・    端下,端中,中下,中中
                        's       = s  (0,1)    ・・・    負曲げ,正曲げ
                        'kk      = kk  (0,1) ・・・    内側,外側

                        Kja.B(x, s, kk) = 100.0#               '.B = 100 (cm)
                        ' The wall thickness is multiplied by 100, giving h in cm as the field
                        ' comment states.
                        Kja.h(x, s, kk) = LB(LEnum.enm寸法.esz前壁厚) * 100.0#   '.h = hk    (cm)

                        ' The larger of the two bar codes decides how much is added to the cover.
                        Dim TK As Integer = 0      ' 2010/08/09

                        '   配筋(主鉄筋)
                        If Kja.Tk1(x, kk) > Kja.Tk2(x, kk) Then
                            TK = Kja.Tk1(x, kk)
                        Else
                            TK = Kja.Tk2(x, kk)
                        End If
                        ' The cover index is swapped relative to kk: face 0 reads かぶり(1) or
                        ' 有効かぶり(1), and face 1 reads index 0.
                        If kk = 0 Then
                            '２）片面配筋
                            If LB.有効かぶりSw = 0 Then
                                ' Bar codes up to Kaburi_Max add a flat 1.0 to the cover. Larger
                                ' ones add 0.05 × the actual diameter, so 22 adds 1.1.
                                If TK <= Kaburi_Max Then    '2018/01/03
                                    Kja.dA(x, s, kk) = LB.かぶり(1) + 1.0
                                Else
                                    Kja.dA(x, s, kk) = LB.かぶり(1) + 鉄筋径(TK, LEnum.eti鉄筋Info.実径) * 0.05
                                End If
                            Else
                                ' With the effective-cover switch on, the stored effective cover
                                ' is used directly and the bar size is ignored.
                                Kja.dA(x, s, kk) = LB.有効かぶり(1)                                            '2010/08/11
                            End If
                        Else
                            If LB.有効かぶりSw = 0 Then
                                If TK <= Kaburi_Max Then    '2018/01/03
                                    Kja.dA(x, s, kk) = LB.かぶり(0) + 1.0
                                Else
                                    Kja.dA(x, s, kk) = LB.かぶり(0) + 鉄筋径(TK, LEnum.eti鉄筋Info.実径) * 0.05
                                End If
                            Else
                                Kja.dA(x, s, kk) = LB.有効かぶり(0)                                            '2010/08/11
                            End If
                        End If
                        ' Rounded to 0.1 with funMarume mode 2 before dB is derived, so dB
                        ' inherits the rounding.
                        Kja.dA(x, s, kk) = funMarume(Kja.dA(x, s, kk), 0.1, 2)
                        ' Effective depth is thickness minus cover to the steel; for example, h 50
                        ' and dA 6.1 give 43.9.
                        Kja.dB(x, s, kk) = Kja.h(x, s, kk) - Kja.dA(x, s, kk)       '.dB=hk-dd(cm)

                        '２）片面配筋
                        Kja.Tas(x, s, kk) = funAs(鉄筋径(Kja.Tk1(x, kk), LEnum.eti鉄筋Info.実径), 鉄筋径(Kja.Tk2(x, kk), LEnum.eti鉄筋Info.実径), Kja.Tpt(x, kk))  ' As = 面積
                        If Marume_Sw = 1 Then Kja.Tas(x, s, kk) = funMarume(Kja.Tas(x, s, kk), 0.01)
                        ' The steel ratio uses the 100 cm strip width and the effective depth.
                        Kja.pw(x, s, kk) = funPw(Kja.Tas(x, s, kk), Kja.B(x, s, kk), Kja.dB(x, s, kk))   ' Pw = 鉄筋比
                        If Marume_Sw = 1 Then Kja.pw(x, s, kk) = funMarume(Kja.pw(x, s, kk), 0.000001)
                        ' Capacity uses the s-slot strengths and GkMid(s), so slot 1 uses the
                        ' second-column factors.
                        Kja.Mud(x, s, kk) = funMud(Kja.Tas(x, s, kk), Zr.fyd(s), Zr.fcd(s), Kja.pw(x, s, kk), Kja.dB(x, s, kk), GkMid(s))           'ByVal fyd# , ByVal fcd#, ByVal pw#, ByVal db#, ByVal Gk#
                        If Marume_Sw = 1 Then Kja.Mud(x, s, kk) = funMarume(Kja.Mud(x, s, kk), 0.001)
                        ' Only the magnitude is used, so negative and positive moments are checked
                        ' the same way, scaled by the factor GiA(0, s).
                        Kja.Md(x, s, kk) = Abs(Kja.Me_(x, s, kk)) * LB.GiA(0, s)        '.Md= Me        (kN*m)

                        ' Guards the division. A near-zero capacity gives ratio 0, which later
                        ' shows as a blank verdict even if Md is nonzero.
                        If Kja.Mud(x, s, kk) < 0.000001 Then
                            Kja.MdMud(x, s, kk) = 0.0#   '.Md/Mud= Md/Mud(-)
                        Else
                            Kja.MdMud(x, s, kk) = Kja.Md(x, s, kk) / Kja.Mud(x, s, kk)   '.Md/Mud= Md/Mud(-)
                            ' Rounded to 0.001 with mode 2 before the comparison with 1.0, so the
                            ' verdict reads the rounded value.
                            Kja.MdMud(x, s, kk) = funMarume(Kja.MdMud(x, s, kk), 0.001, 2)
                        End If

                        ' An exact 0 gives three spaces, a ratio up to 1.0 gives OK, and anything
                        ' above gives OUT. For example, Md 30 and Mud 40 give 0.75, so OK.
                        If Kja.MdMud(x, s, kk) = 0.0# Then                       '.J2 = J2   (char）
                            Kja.Jd(x, s, kk) = "   "
                        ElseIf Kja.MdMud(x, s, kk) <= 1.0# Then
                            Kja.Jd(x, s, kk) = "OK"
                        Else
                            Kja.Jd(x, s, kk) = "OUT"
                        End If

                    Next s
                End If
            Next x
        Next kk

    End Sub
#End Region

#Region "前壁 ⇒ 鉄筋応力度・ひび割れ"

    ''' <summary>
    ''' For each face and section, reads only bending slot 0 to compute K, J and the steel stress
    ''' from the slab moment Ms. It then computes a crack width by one of two formulas and compares
    ''' it with an allowance. Two optional checks follow: a durability ratio when 示方Sw is 1 and a
    ''' shear-stress limit when K2007Sw is 1. It relies on the pw, Tas and dB written by
    ''' CompMud_Mae.
    ''' </summary>
    Public Sub CompW_Mae()
        '----------------------------------------------------------------
        ' 前壁(鉄筋応力度・ひび割れ)
        '----------------------------------------------------------------

        Dim x As Integer            ' 検討断面
        Dim KK As Integer           ' 内面


        For KK = 0 To 1

            '= 前壁,後壁 ============================================================

            For x = 0 To 3  '検討前壁（４ヶ所）

                If LB.検討前壁(x) <> 1E-10 Then             '2017/10/31 追加

                    ' The K1 coefficient is fixed at 1.0 for every section.
                    Kja.K1(x, 0, KK) = 1.0#
                    If KK = 0 Then
                        '   かぶり(鉄筋かぶり 1)
                        Kja.cc(x, 0, KK) = LB.かぶり(1)
                    Else
                        '   かぶり(鉄筋かぶり 0)
                        Kja.cc(x, 0, KK) = LB.かぶり(0)
                    End If
                    ' The same Tpt that funAs used as the bar spacing is reused as the centre
                    ' spacing Cf in the crack formula.
                    Kja.Cf(x, 0, KK) = Kja.Tpt(x, KK)                                    ' ## 間隔Cf = 鉄筋あき
                    ' With two bar codes, the smaller actual diameter of the two is used; with no
                    ' second bar, Tk1's diameter is used.
                    If Kja.Tk2(x, KK) <> 0 Then
                        If 鉄筋径(Kja.Tk1(x, KK), LEnum.eti鉄筋Info.実径) < 鉄筋径(Kja.Tk2(x, KK), LEnum.eti鉄筋Info.実径) Then
                            Kja.Fi(x, 0, KK) = 鉄筋径(Kja.Tk1(x, KK), LEnum.eti鉄筋Info.実径)      '.fi = φ
                        Else
                            Kja.Fi(x, 0, KK) = 鉄筋径(Kja.Tk2(x, KK), LEnum.eti鉄筋Info.実径)      '.fi = φ
                        End If
                    Else
                        Kja.Fi(x, 0, KK) = 鉄筋径(Kja.Tk1(x, KK), LEnum.eti鉄筋Info.実径)
                    End If
                    ' K depends only on the modular ratio and the steel ratio, and J is derived
                    ' from the rounded K.
                    Kja.Kk(x, 0, KK) = funK(Zr.Nn, Kja.pw(x, 0, KK))                '.K = K     (-)
                    If Marume_Sw = 1 Then Kja.Kk(x, 0, KK) = funMarume(Kja.Kk(x, 0, KK), 0.000001)
                    Kja.Jj(x, 0, KK) = funJ(Kja.Kk(x, 0, KK))                               '.J = J     (-)
                    If Marume_Sw = 1 Then Kja.Jj(x, 0, KK) = funMarume(Kja.Jj(x, 0, KK), 0.000001)
                    ' The stress uses |Ms| with the face index KK as its third index, so negative
                    ' moments give the same stress.
                    Kja.Se(x, 0, KK) = funSse(Abs(Kja.Ms(x, 0, KK)), Kja.Tas(x, 0, KK), Kja.Jj(x, 0, KK), Kja.dB(x, 0, KK))  '.Sse = Sse     (Kpa)   ※マイナスの曲げモーメントも算出
                    If Marume_Sw = 1 Then Kja.Se(x, 0, KK) = funMarume(Kja.Se(x, 0, KK), 0.001)
                    '--- ひび割れ Ww,Ks> -------------------------------------------
                    Kja.Ef(x, 0, KK) = 0.0#                                         '.Ef = Ef      (-)
                    ' Ef always ends up as EFai(0), whatever the section or face.
                    Kja.Ef(x, 0, KK) = LB.EFai(0)
                    ' The older formula funW is used only when both switches are 0; otherwise
                    ' funW2 adds the K2 and K3 factors.
                    If LB.示方Sw = 0 And LB.K2007Sw = 0 Then   '2018/02/02
                        '--- 示方書 -------
                        Kja.Ww(x, 0, KK) = funW(Kja.K1(x, 0, KK), Kja.cc(x, 0, KK), Kja.Cf(x, 0, KK), Kja.Fi(x, 0, KK), Kja.Se(x, 0, KK), LB.Es, Kja.Ef(x, 0, KK))  '.Ww = W       (mm)
                    Else
                        Dim ax As Double
                        ' ax is Fck over the foundation concrete factor. For example, Fck 24 and
                        ' 1.3 give about 18.46, so K2 = 15/38.46 + 0.7 ≈ 1.090.
                        ax = LB.Fck / LB.GmC(1, 0)       'Fck / 1.3
                        Kja.K2(x, 0, KK) = 15.0# / (20.0# + ax) + 0.7#   ' K2 = K2
                        If Marume_Sw = 1 Then Kja.K2(x, 0, KK) = funMarume(Kja.K2(x, 0, KK), 0.001)
                        ' Fixing Nn at 1 makes K3 = 5·3/(7+8) = 1.0 on every pass.
                        Kja.Nn(x, 0, KK) = 1
                        Kja.K3(x, 0, KK) = (5.0# * (Kja.Nn(x, 0, KK) + 2.0#)) / (7.0# * Kja.Nn(x, 0, KK) + 8.0#)
                        If Marume_Sw = 1 Then Kja.K3(x, 0, KK) = funMarume(Kja.K3(x, 0, KK), 0.001)
                        Kja.Ww(x, 0, KK) = funW2(Kja.K1(x, 0, KK), Kja.cc(x, 0, KK), Kja.Cf(x, 0, KK), Kja.Fi(x, 0, KK), Kja.Se(x, 0, KK), LB.Es, Kja.Ef(x, 0, KK), Kja.K2(x, 0, KK), Kja.K3(x, 0, KK))
                    End If
                    If Marume_Sw = 1 Then Kja.Ww(x, 0, KK) = funMarume(Kja.Ww(x, 0, KK), 0.000001)
                    ' The allowance index is swapped: face 0 reads Wlim(1) and face 1 reads
                    ' Wlim(0), matching the cover swap above.
                    If KK = 0 Then '0:内面  1:外面
                        Kja.Ks(x, 0, KK) = LB.Wlim(1)
                    Else
                        Kja.Ks(x, 0, KK) = LB.Wlim(0)
                    End If

                    ' The allowed width scales the cover; for example, cc 7 and Ks 0.005 give
                    ' 0.035.
                    Kja.wm(x, 0, KK) = Kja.cc(x, 0, KK) * Kja.Ks(x, 0, KK)      '.wm = wm  (mm)  ' コンクリートの有害なひびわれ幅 <4.3.4>  wm <= cc * Ks  (mm)
                    If Marume_Sw = 1 Then Kja.wm(x, 0, KK) = funMarume(Kja.wm(x, 0, KK), 0.000001)

                    ' A near-zero computed width always passes; otherwise the check passes when
                    ' the allowance is at least the computed width.
                    If Kja.Ww(x, 0, KK) < 0.000001 Then
                        Kja.Js(x, 0, KK) = "OK"
                    ElseIf Kja.wm(x, 0, KK) >= Kja.Ww(x, 0, KK) Then
                        Kja.Js(x, 0, KK) = "OK"
                    Else
                        Kja.Js(x, 0, KK) = "OUT"     '.J4 = J4   (char）
                    End If
                    '--- ひび割れ Ww,Ks< -------------------------------------------

                    If LB.示方Sw = 1 Then
                        ' WL receives Es scaled by 1000, and funDd receives Ww and wm scaled by
                        ' 10.
                        Kja.WL(x, 0, KK) = funWL(Kja.Se(x, 0, KK), LB.Es * 1000.0#, Kja.Ef(x, 0, KK))
                        If Marume_Sw = 1 Then Kja.WL(x, 0, KK) = funMarume(Kja.WL(x, 0, KK), 0.000001)
                        Kja.dd(x, 0, KK) = funDd(LB.GmC(1, 0), LB.Dk, Kja.WL(x, 0, KK), Kja.Ww(x, 0, KK) * 10.0#, Kja.wm(x, 0, KK) * 10.0#, LB.D0)     ' ダミー:単位を変換
                        If Marume_Sw = 1 Then Kja.dd(x, 0, KK) = funMarume(Kja.dd(x, 0, KK), 0.001)
                        ' funCd takes the cover scaled by 10 and this face's C0 value.
                        Kja.Cd(x, 0, KK) = funCd(LB.Gcl, LB.C0(KK), Kja.cc(x, 0, KK) * 10.0#, Kja.dd(x, 0, KK), LB.T_)                ' ダミー:単位を変換
                        If Marume_Sw = 1 Then Kja.Cd(x, 0, KK) = funMarume(Kja.Cd(x, 0, KK), 0.001)
                        ' The ratio is the factored value Cd over Clim; a result up to 1.0 is OK.
                        Kja.HNT(x, 0, KK) = LB.GiA(1, 0) * Kja.Cd(x, 0, KK) / LB.Clim
                        If Marume_Sw = 1 Then Kja.HNT(x, 0, KK) = funMarume(Kja.HNT(x, 0, KK), 0.000001)

                        If Kja.HNT(x, 0, KK) <= 1.0# Then
                            Kja.JION(x, 0, KK) = "OK"
                        Else
                            Kja.JION(x, 0, KK) = "OUT"
                        End If

                    End If

                    '******** 2007年示方書 *******
                    '### H25.2.21 2007修正　せん断補強鉄筋の検討方法の変更
                    '## コンクリート＋あばら筋のせん断力
                    If LB.K2007Sw = 1 Then
                        ' The stress is built from |Ms| with the K and J computed above, over the
                        ' strip width and effective depth.
                        Kja.SC_V(x, 0, KK) = funSdc(Abs(Kja.Ms(x, 0, KK)), Kja.Kk(x, 0, KK), Kja.Jj(x, 0, KK), Kja.B(x, 0, KK), Kja.dB(x, 0, KK)) '.SC_V = SC_V  (kN)
                        If Marume_Sw = 1 Then Kja.SC_V(x, 0, KK) = funMarume(Kja.SC_V(x, 0, KK), 0.1)

                        '安全率をかけた値
                        Kja.SC_GV(x, 0, KK) = LB.GiA(1, 0) * Kja.SC_V(x, 0, KK)
                        If Marume_Sw = 1 Then Kja.SC_GV(x, 0, KK) = funMarume(Kja.SC_GV(x, 0, KK), 0.1)
                        ' Limit is 0.4 × Fck; for example, Fck 24 gives 9.6, so a factored 8
                        ' passes.
                        Kja.SC_4Fck(x, 0, KK) = 0.4 * LB.Fck
                        '## 平成24年度 構造物標準設計提案検討業務(P5)
                        '   設計せん断力 Δ/4Fck <=0.4 の場合、下記検討は必要なし
                        If Kja.SC_GV(x, 0, KK) <= Kja.SC_4Fck(x, 0, KK) Then
                            ' SC_HV is set to 0 when within the limit and 2 when over it,
                            ' alongside the OK or OUT text.
                            Kja.SC_HV(x, 0, KK) = 0.0#
                            Kja.SC_HS(x, 0, KK) = "OK"
                        Else
                            Kja.SC_HV(x, 0, KK) = 2.0#
                            Kja.SC_HS(x, 0, KK) = "OUT"
                        End If

                    End If

                End If

            Next x

        Next KK


    End Sub
#End Region

#Region "前壁 ⇒ コンクリートのせん断応力度の算出"
    ''' <summary>
    ''' For each face and section, works out the concrete shear capacity Vcd without stirrups (T 0)
    ''' and with stirrups (T 1) from βd, βp, βn and fvcd. It then divides the factored shear demand
    ''' by that capacity and stores the ratio with an OK, OUT or blank verdict.
    ''' </summary>
    Public Sub CompVcd_Mae()
        Dim x As Integer            ' 検討断面
        Dim s As Integer            ' 内側(負曲げ)・外側(正曲げ)
        Dim T As Integer            ' あばら筋
        Dim KK As Integer           ' 内面

        Dim d As Double             ' 設計せん断耐力
        ' Demand for the current case: |Ve| when T is 0 and |Vs| when T is 1.
        Dim Vcdd As Double          ' V = Vcd  or  Vcd * 0.7
        ' The array is 3×3 but only (0,0), (0,1) and (1,0) are set, and funVcd reads it as fvyd(T,
        ' s).
        Dim fvyd(,) As Double = New Double(2, 2) {}                    ' 鉄筋_せん断

        '06.10.18 GK -->
        If LB.SwGb = 0 Then
            fvyd(0, 0) = LB.GbC(0, 0)
            fvyd(0, 1) = LB.GbC(0, 0)
        Else
            fvyd(0, 0) = LB.GbC(0, 0)
            fvyd(0, 1) = LB.GbC(0, 1)
        End If
        fvyd(1, 0) = LB.GbC(1, 0)
        '06.10.18 GK <--

        For KK = 0 To 1  '内側・外側　検討

            For x = 0 To 3  '前壁の検討断面(４断面)


                If LB.検討前壁(x) <> 1E-10 Then             '2017/10/31 追加

                    For T = 0 To 1  ' スターラップ無し、有り

                        For s = 0 To 1  '負曲げ・正曲げ

                            ' With stirrups only bending slot 0 is evaluated. Exit For leaves just
                            ' the s loop, so T = 1, s = 1 results stay as ini left them.
                            If s = 1 And T = 1 Then Exit For

                            ' βd depends only on effective depth, and βp only on the steel ratio
                            ' written by CompMud_Mae.
                            Kja.BTd(x, s, KK, T) = funBTd(Kja.dB(x, s, KK))                         '.Btd = βd     (-)
                            Kja.BTp(x, s, KK, T) = funBTp(Kja.pw(x, s, KK), 0)                      '.Btp = βp     (-)
                            ' The βn arguments are constants, so every case gets the same βn.
                            Kja.BTn(x, s, KK, T) = funBTn(0.0#, 1.0#, 0.0#)                         '.Btn = βn     (-)
                            If Marume_Sw = 1 Then
                                Kja.BTd(x, s, KK, T) = funMarume(Kja.BTd(x, s, KK, T), 0.001)
                                Kja.BTp(x, s, KK, T) = funMarume(Kja.BTp(x, s, KK, T), 0.001)
                                Kja.BTn(x, s, KK, T) = funMarume(Kja.BTn(x, s, KK, T), 0.001)
                            End If

                            ' Without stirrups the slot-s wall strength is used; with stirrups the
                            ' foundation strength fcdb is used.
                            If T = 0 Then
                                Kja.Fvcd(x, s, KK, T) = funFvcd(Zr.fcd(s))                         'ｺﾝｸﾘｰﾄの負担面積設計せん断強度
                            Else
                                Kja.Fvcd(x, s, KK, T) = funFvcd(Zr.fcdb)       'あばら筋付き
                            End If
                            If Marume_Sw = 1 Then Kja.Fvcd(x, s, KK, T) = funMarume(Kja.Fvcd(x, s, KK, T), 0.001)

                            Kja.Vcd(x, s, KK, T) = funVcd(Kja.BTd(x, s, KK, T), Kja.BTp(x, s, KK, T), Kja.BTn(x, s, KK, T),
                                                   Kja.Fvcd(x, s, KK, T), Kja.B(x, s, KK), Kja.dB(x, s, KK), fvyd(T, s))            '.Vcd = Vcd   (N/mm2)
                            If Marume_Sw = 1 Then Kja.Vcd(x, s, KK, T) = funMarume(Kja.Vcd(x, s, KK, T), 0.001)

                            ' The T = 0 case checks the wall shear against the full Vcd.
                            If T = 0 Then
                                Vcdd = Abs(Kja.Ve(x, s, KK))          '.Vd= Vd   (kN)          '2010/10/13 Abs追加
                                d = Kja.Vcd(x, s, KK, T)
                            Else
                                Vcdd = Abs(Kja.Vs(x, s, KK))          '.Vd= Vd   (kN)          '2010/10/13 Abs追加
                                ' The T = 1 case checks the slab shear against 70% of Vcd. For
                                ' example, Vcd 100 gives 70, and a factored demand of 55 gives
                                ' 0.786, so OK.
                                d = Kja.Vcd(x, s, KK, T) * 0.7#
                                If Marume_Sw = 1 Then d = funMarume(d, 0.001)
                            End If
                            ' The load factor is chosen by both the stirrup case and the bending
                            ' slot.
                            Kja.Vd(x, s, KK, T) = Vcdd * LB.GiA(T, s)                                   'T:0:ｽﾗﾌﾞなし   1:ｽﾗﾌﾞ     03/03/11

                            ' Guards the division: a near-zero capacity gives ratio 0, which shows
                            ' as a blank verdict.
                            If d < 0.000001 Then
                                Kja.VdVcd(x, s, KK, T) = 0.0#             '.VdVcd = Vd / Vcd
                            Else
                                Kja.VdVcd(x, s, KK, T) = Kja.Vd(x, s, KK, T) / d
                                Kja.VdVcd(x, s, KK, T) = funMarume(Kja.VdVcd(x, s, KK, T), 0.001, 2)
                            End If
                            ' Same grading as the bending check: an exact 0 gives a blank, up to
                            ' 1.0 gives OK, and above gives OUT.
                            If Kja.VdVcd(x, s, KK, T) = 0.0# Then
                                Kja.JAS(x, s, KK, T) = "   "                           '.JAS = 判定(char)
                            ElseIf Kja.VdVcd(x, s, KK, T) <= 1.0# Then
                                Kja.JAS(x, s, KK, T) = "OK"
                            Else
                                Kja.JAS(x, s, KK, T) = "OUT"
                            End If

                        Next s
                    Next T
                End If
            Next x
        Next KK
    End Sub
#End Region


End Module
