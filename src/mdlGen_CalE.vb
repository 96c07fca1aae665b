''' <summary>
''' v4.0 20170203
''' </summary>
Module mdlGen_CalE

    ''' <summary>
    ''' Mudを計算する
    ''' </summary>
    ''' <param name="AAs"></param>
    ''' <param name="fyd"></param>
    ''' <param name="fcd"></param>
    ''' <param name="pw"></param>
    ''' <param name="dd"></param>
    ''' <param name="Gb"></param> <summary>
    ''' Ver.4.0  2017/01/10
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funMud(ByVal AAs As Double, ByVal fyd As Double, ByVal fcd As Double, ByVal pw As Double, ByVal dd As Double, ByVal Gb As Double) As Double
        ' With AAs in cm², fyd in N/mm² and dd in cm, the /10000, *1000 and /100 factors give
        ' kN·m. For example, AAs=10, fyd=345, dd=50, pw=0.005, fcd=24 and Gb=1.1 give about 150.2.
        ' fcd and Gb must be nonzero.
        funMud = AAs / 10000 * fyd * 1000 * dd / 100 * (1 - pw / 1.7 * fyd / fcd) / Gb
    End Function


    ''' <summary>
    ''' Pi、D1、D2は算定に使用した数字なので、単位は入力に使用した単位と同じ
    ''' 本来はAs=2ha1+ha2で求めるので、h1=h2の時はNG
    ''' </summary>
    ''' <param name="D1">ピッチ間1～2本目主鉄筋径(mm)</param>
    ''' <param name="D2">ピッチ間隔2～3本目主鉄筋径(mm)</param>
    ''' <param name="Pit">ピッチ(mm)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funAs(ByVal D1 As Double, ByVal D2 As Double, ByVal Pit As Double) As Double
        Dim h1, h2 As Double
        ' A pitch at or below 1e-6 returns 0, so the 1000/Pit bar counts below never divide by
        ' zero.
        If Pit < 0.000001 Then
            funAs = 0
            Exit Function
        End If

        ' When both diameters are set, D1 and D2 bars alternate, so each gets half of the 1000/Pit
        ' bars per metre. For example, D1=D2=16 with Pit=125 gives 4 bars each and about 16.08
        ' cm².
        If D1 > 0 And D2 > 0 Then
            h1 = 1000 / Pit / 2
            h2 = h1
        ElseIf D2 <= 0.00001 Then
            h1 = 1000 / Pit
            h2 = 0
        ElseIf D1 <= 0.00001 Then
            h1 = 0
            h2 = 1000 / Pit
        End If
        funAs = funAs2(D1, D2, 0, h1, h2, 0)

    End Function


    ''' <summary>
    ''' D1、D3段を考慮した場合
    ''' D1、D2、D3は算定に使用した数字なので、単位は入力に使用した単位と同じ
    ''' </summary>
    ''' <param name="D1"></param>
    ''' <param name="D2"></param>
    ''' <param name="D3"></param>
    ''' <param name="H1"></param>
    ''' <param name="H2"></param>
    ''' <param name="H3"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funAs2(ByVal D1 As Double, ByVal D2 As Double, ByVal D3 As Double, ByVal H1 As Double, ByVal H2 As Double, ByVal H3 As Double) As Double

        ' The result is zero when no bar count is positive. Otherwise each diameter is converted
        ' from mm to cm by /10 and its bar area in cm² is multiplied by its count.
        If H1 <= 0 And H2 <= 0 And H3 <= 0 Then
            funAs2 = 0
        Else
            funAs2 = Math.PI * (D1 / 10) ^ 2 / 4 * H1 + Math.PI * (D2 / 10) ^ 2 / 4 * H2 + Math.PI * (D3 / 10) ^ 2 / 4 * H3
        End If

    End Function


    ''' <summary>
    ''' pwを計算する
    ''' </summary>
    ''' <param name="aa"></param>
    ''' <param name="bw"></param>
    ''' <param name="dd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funPw(ByVal aa As Double, ByVal bw As Double, ByVal dd As Double) As Double
        ' A near-zero width or depth returns 0 instead of dividing. aa must be in the square of
        ' the unit of bw and dd.
        If Math.Abs(bw) < 0.0000000001 Or Math.Abs(dd) < 0.0000000001 Then
            funPw = 0
            Exit Function
        End If

        funPw = aa / bw / dd
    End Function

    ''' <summary>
    ''' 中立軸比を計算する
    ''' </summary>
    ''' <param name="n"></param>
    ''' <param name="pw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funK(ByVal n As Double, ByVal pw As Double) As Double
        ' For example, n=15 and pw=0.005 give np=0.075 and k≈0.3195. n*pw must not be negative, or
        ' the root can become NaN.
        funK = Math.Sqrt(2 * n * pw + (n * pw) ^ 2) - n * pw
    End Function

    ''' <summary>
    ''' 中立軸比を計算する
    ''' </summary>
    ''' <param name="n"></param>
    ''' <param name="pw"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funKT(ByVal n As Double, ByVal pw As Double, ByVal tt As Double, ByVal dd As Double) As Double
        ' This is the T-section form, with flange thickness tt. dd and n*pw + tt/dd must both be
        ' nonzero.
        funKT = (n * pw + 1 / 2 * (tt / dd) ^ 2) / (n * pw + tt / dd)
    End Function


    ''' <summary>
    ''' 圧縮応力度算定用に使用する
    ''' </summary>
    ''' <param name="K"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funJ(ByVal K As Double) As Double
        ' This is the lever-arm ratio of a triangular stress block. For example, k=0.3195 gives
        ' j≈0.8935.
        funJ = 1 - K / 3
    End Function

    ''' <summary>
    ''' 圧縮応力度算定用に使用する
    ''' </summary>
    ''' <param name="K"></param>
    ''' <param name="tt"></param>
    ''' <param name="dd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funJT(ByVal K As Double, ByVal tt As Double, ByVal dd As Double) As Double
        ' 2*K must differ from tt/dd, or the last fraction divides by zero.
        funJT = 1 - 1 / 3 * tt / dd * (3 * K - 2 * tt / dd) / (2 * K - tt / dd)
    End Function


    ''' <summary>
    ''' 引張鉄筋応力度を計算する
    ''' </summary>
    ''' <param name="M"></param>
    ''' <param name="aa"></param>
    ''' <param name="J"></param>
    ''' <param name="d"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funSse(ByVal M As Double, ByVal aa As Double, ByVal J As Double, ByVal d As Double) As Double
        funSse = 0
        ' An area below 1e-5, including a negative one, returns 0. M keeps its sign here, unlike
        ' in funSdc.
        If aa >= 0.00001 Then
            ' M in kN·m times 1000² gives N·mm, aa in cm² times 100 gives mm², and d in cm times
            ' 10 gives mm, so the result is N/mm². For example, M=100, aa=16.08, J=0.8935 and d=50
            ' give about 139.2.
            funSse = M * 1000 ^ 2 / (aa * 100) / J / (d * 10)
        End If
    End Function

    ''' <summary>
    ''' 圧縮コンクリート応力度
    ''' </summary>
    ''' <param name="M"></param>
    ''' <param name="K"></param>
    ''' <param name="J"></param>
    ''' <param name="b"></param>
    ''' <param name="d"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funSdc(ByVal M As Double, ByVal K As Double, ByVal J As Double, ByVal b As Double, ByVal d As Double) As Double
        ' Only an exact zero is caught here. Abs(M) keeps the result from ever being negative.
        If K * J * (b * 10) * (d * 10) ^ 2 = 0 Then
            funSdc = 0
        Else
            ' For example, M=100, K=0.3195, J=0.8935, b=100 and d=50 give about 2.80.
            funSdc = 2 * Math.Abs(M) * 1000 ^ 2 / (K * J * (b * 10) * (d * 10) ^ 2)
        End If
    End Function

    ''' <summary>
    ''' 鉄筋腐食に対するひび割れを照査するため、使用限界状態でのひび割れ幅を算定
    ''' </summary>
    ''' <param name="K1"></param>
    ''' <param name="cc"></param>
    ''' <param name="Cf"></param>
    ''' <param name="Fi"></param>
    ''' <param name="Se"></param>
    ''' <param name="Es"></param>
    ''' <param name="Ef"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funW(ByVal K1 As Double, ByVal cc As Double, ByVal Cf As Double, ByVal Fi As Double, ByVal Se As Double, ByVal Es As Double, ByVal Ef As Double) As Double
        ' Cf and Fi are divided by 10 but cc is not, so cc must already be in the divided unit. Es
        ' is multiplied by 1000, so Se=140 and Es=200 give a strain of 0.0007 before Ef is added.
        funW = K1 * (4 * cc + 0.7 * (Cf / 10 - Fi / 10)) * (Se / Es / 1000 + Ef)
    End Function

    ''' <summary>
    ''' ひび割れ幅を算定
    ''' </summary>
    ''' <param name="K1"></param>
    ''' <param name="cc"></param>
    ''' <param name="Cf"></param>
    ''' <param name="Fi"></param>
    ''' <param name="Se"></param>
    ''' <param name="Es"></param>
    ''' <param name="Ef"></param>
    ''' <param name="K2"></param>
    ''' <param name="K3"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funW2(ByVal K1 As Double, ByVal cc As Double, ByVal Cf As Double, ByVal Fi As Double, ByVal Se As Double, ByVal Es As Double, ByVal Ef As Double, ByVal K2 As Double, ByVal K3 As Double) As Double
        ' This is funW multiplied by 1.1*K2*K3.
        funW2 = 1.1 * K1 * K2 * K3 * (4 * cc + 0.7 * (Cf / 10 - Fi / 10)) * (Se / Es / 1000 + Ef)
    End Function


    Public Function funWL(ByVal Zse As Double, ByVal Es As Double, ByVal Eφ As Double)
        ' Zse is divided by Es without the /1000 used in funW, so the two must be in the same
        ' unit.
        funWL = 3 * (Zse / Es + Eφ) '[kN/m2]    (9.2.3)
    End Function

    Public Function funDd(ByVal γc As Double, ByVal Dk As Double, ByVal WL As Double, ByVal w As Double, ByVal Wlim As Double, ByVal D0 As Double)
        ' Wlim must be nonzero. The second term grows with the square of w/Wlim, so w=Wlim/2 gives
        ' WL*D0/4.
        funDd = γc * Dk + WL * (w / Wlim) ^ 2 * D0
    End Function


    Public Function funCd(ByVal γcl As Double, ByVal C0 As Double, ByVal C As Double, ByVal dd As Double, ByVal T_ As Double)
        ' C is scaled by 0.1 inside the erf argument. dd*T_ must be positive for the square root
        ' and the division.
        funCd = γcl * C0 * (1 - mdlCalTool.Erf(0.1 * C / (2 * Math.Sqrt(dd * T_))))
    End Function


    ''' <summary>
    ''' βTd(dd)
    ''' </summary>
    ''' <param name="dd"></param>
    ''' <returns></returns>
    ''' <remarks>1991.5.22 制定 自動設計 道路橋示方書を参照</remarks>
    Public Function funBTd(ByVal dd As Double) As Double

        ' A negative dd gives 0. dd=0 gives infinity, which the cap below turns into 1.5. The cap
        ' is reached for dd below about 19.75 (100/1.5^4), and dd=50 gives about 1.189.
        If dd < 0 Then
            funBTd = 0
        Else
            funBTd = (100 / dd) ^ 0.25
        End If
        If funBTd > 1.5 Then
            funBTd = 1.5
        End If
    End Function

    ''' <summary>
    ''' βTp
    ''' </summary>
    ''' <param name="pw">主鉄筋の引張鉄筋比</param>
    ''' <returns></returns>
    ''' <remarks>1991.5.22 制定 自動設計 道路橋示方書を参照</remarks>
    Public Function funBTp(ByVal pw As Double, Optional ByVal BSw As Integer = 0) As Double

        ' BSw=0 selects the cube-root form; any other value selects (1+√(100pw))/2. For example,
        ' pw=0.005 gives 0.794 or 0.854. The 1.5 cap is reached at 100pw of 3.375 or 4. A negative
        ' pw gives NaN, which the cap leaves unchanged.
        If BSw = 0 Then
            funBTp = (100 * pw) ^ (1 / 3)
        Else
            funBTp = (1 + Math.Sqrt(100 * pw)) / 2
        End If

        If funBTp > 1.5 Then
            funBTp = 1.5
        End If
    End Function

    ''' <summary>
    ''' βTa
    ''' </summary>
    ''' <param name="a"></param>
    ''' <param name="d"></param>
    ''' <returns></returns>
    ''' <remarks>1991.5.22 制定 自動設計 道路橋示方書を参照</remarks>
    Public Function funBTa(ByVal a As Double, ByVal d As Double) As Double
        ' There is no cap here: a/d=1 gives 2.5 and a/d=2 gives 1.0. d must be nonzero.
        funBTa = 5 / (1 + (a / d) ^ 2)
    End Function


    Public Function funBTn(ByVal Nd As Double, ByVal Md As Double, ByVal M0 As Double) As Double 'H9.3.30
        ' When Nd is below 1e-5 (zero or negative), M0/Md is doubled and the result is floored at
        ' 0. Otherwise the result is capped at 2. Md must be nonzero. For example, M0=20 and
        ' Md=100 give 1.4 and 1.2 respectively.
        If Nd < 0.00001 Then
            funBTn = 1 + 2 * M0 / Md
            If funBTn < 0 Then funBTn = 0
        Else
            funBTn = 1 + M0 / Md
            If funBTn > 2 Then funBTn = 2
        End If

    End Function

    Public Function funFvcd(ByVal fcd As Double) As Double

        ' For example, fcd=24 gives about 0.577.
        funFvcd = 0.2 * (fcd) ^ (1 / 3)

    End Function


    Public Function funVcd(ByVal BTd As Double, ByVal BTp As Double, ByVal BTn As Double, ByVal Fvcd As Double, ByVal bw As Double, ByVal dd As Double, ByVal Gb As Double) As Double

        ' bw and dd are converted from cm to mm by *10, and /1000 turns N into kN. For example,
        ' 1.189, 0.794, 1, 0.577, bw=100, dd=50 and Gb=1.3 give about 209.5.
        funVcd = BTd * BTp * BTn * Fvcd / 1000 * bw * 10 * dd * 10 / Gb

    End Function


    Public Function funVdd(ByVal BTd As Double, ByVal BTp As Double, ByVal BTa As Double, ByVal Fdd As Double, ByVal bw As Double, ByVal dd As Double, ByVal Gb As Double) As Double

        ' This uses the same scaling as funVcd, with BTa in place of BTn.
        funVdd = BTd * BTp * BTa * Fdd / 1000 * bw * 10 * dd * 10 / Gb

    End Function

    Public Function funVsddforFai(ByVal av As Double, ByVal d As Double, ByVal pwb As Double) As Double
        ' The result is capped at 1 from above but has no lower bound. pwb and d must be nonzero.
        funVsddforFai = -0.17 + 0.3 * (av / d) + 0.33 / pwb
        If funVsddforFai >= 1 Then funVsddforFai = 1
    End Function
    ''' <summary>
    ''' ディープビームとしてＮuを求める
    ''' H24.6増補版
    ''' </summary>
    ''' <param name="AAs"></param>
    ''' <param name="fyd"></param>
    ''' <param name="Gb"></param>
    ''' <returns>Nud(kN)</returns>
    ''' <remarks></remarks>
    Public Function funNud(ByVal AAs As Double, ByVal fyd As Double, ByVal Gb As Double) As Double
        ' cm² times N/mm² times 100 gives N, and /1000 gives kN, hence the single /10. For
        ' example, AAs=16.08 and fyd=345 give 554.8 before dividing by Gb.
        funNud = AAs * fyd / 10 / Gb
    End Function


    ''' <summary>
    ''' ディープビームとしてxを求める
    ''' </summary>
    ''' <param name="AAs"></param>
    ''' <param name="fyd"></param>
    ''' <param name="fcd"></param>
    ''' <param name="bb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funXA(ByVal AAs As Double, ByVal fyd As Double, ByVal fcd As Double, ByVal bb As Double) As Double
        ' This uses a 0.85*fcd stress over 0.8 of the depth. The guard also returns 0 for a
        ' negative denominator.
        If 0.85 * fcd * 0.8 * bb < 1.0E-04 Then
            funXA = 0
        Else
            funXA = AAs * fyd / (0.85 * fcd * 0.8 * bb)
        End If

    End Function


    ''' <summary>
    ''' 終局強度に対する照査     'H8.12.8
    ''' </summary>
    ''' <param name="AAs"></param>
    ''' <param name="fyd"></param>
    ''' <param name="fcd"></param>
    ''' <param name="bb"></param>
    ''' <param name="bw"></param>
    ''' <param name="tt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funXAT(ByVal AAs As Double, ByVal fyd As Double, ByVal fcd As Double, ByVal bb As Double, ByVal bw As Double, ByVal tt As Double) As Double
        If 0.85 * fcd * 0.8 * bw < 1.0E-04 Then
            funXAT = 0
        Else
            ' The flange overhang area (bb-bw)*tt is converted to an equivalent depth of web and
            ' subtracted.
            funXAT = AAs * fyd / (0.85 * fcd * 0.8 * bw) - (bb - bw) * tt / (0.8 * bw)
        End If

    End Function

    ''' <summary>
    ''' 終局強度に対する照査    'H8.12.8
    ''' </summary>
    ''' <param name="xx"></param>
    ''' <param name="bb"></param>
    ''' <param name="bw"></param>
    ''' <param name="tt"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funYcT(ByVal xx As Double, ByVal bb As Double, ByVal bw As Double, ByVal tt As Double) As Double
        If bw < 1.0E-04 Then
            funYcT = 0
        Else
            ' This is the distance from the compressed edge to the centroid of the stress block.
            ' The flange bb*tt acts at xx-tt/2 from the neutral axis and the web bw*(0.8xx-tt) at
            ' 0.6xx-tt/2. bb*tt + bw*(0.8xx-tt) must be nonzero.
            funYcT = xx - (bb * tt * (xx - tt * 0.5) + bw * (0.8 * xx - tt) * (0.6 * xx - tt * 0.5)) / (bb * tt + bw * (0.8 * xx - tt))
        End If

    End Function

    ''' <summary>
    ''' 終局強度に対する照査
    ''' </summary>
    ''' <param name="AAs"></param>
    ''' <param name="fyd"></param>
    ''' <param name="dd"></param>
    ''' <param name="yc"></param>
    ''' <param name="Gb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funMudT(ByVal AAs As Double, ByVal fyd As Double, ByVal dd As Double, ByVal yc As Double, ByVal Gb As Double) As Double
        ' The lever arm is dd-yc, with the same unit factors as funMud.
        funMudT = AAs / 10000 * fyd * 1000 * (dd / 100 - yc / 100) / Gb
    End Function

    ''' <summary>
    ''' 終局せん断に対する照査
    ''' </summary>
    ''' <param name="fcd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funfwyd(ByVal fcd As Double) As Double
        ' For example, fcd=24 gives 600, and any fcd of 32 or more gives the 800 cap.
        funfwyd = System.Math.Min(fcd * 25, 800)
    End Function

    ''' <summary>
    ''' 終局せん断に対する照査
    ''' </summary>
    ''' <param name="Aw"></param>
    ''' <param name="fwyd"></param>
    ''' <param name="αs"></param>
    ''' <param name="S"></param>
    ''' <param name="Z"></param>
    ''' <param name="γb_S"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funVsd(ByVal Aw As Double, ByVal fwyd As Double, ByVal αs As Double, ByVal S As Double, ByVal Z As Double, ByVal γb_S As Double) As Double
        ' αs is in degrees. sin+cos is 1 at 90° and about 1.414 at 45°. S and γb_S must be
        ' nonzero.
        funVsd = Aw * fwyd * (System.Math.Sin(αs * (System.Math.PI / 180)) + System.Math.Cos(αs * (System.Math.PI / 180))) / S * Z / γb_S / 1000
    End Function


    ''' <summary>
    ''' Fai用のKnw計算
    ''' '内部計算用Unitはcm
    ''' '国総研資料第714参照
    ''' </summary>
    ''' <param name="pw"></param>
    ''' <param name="a"></param>
    ''' <param name="d"></param>
    ''' <param name="fcd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FunBtw(ByVal pw As Double, ByVal a As Double, ByVal d As Double, ByVal fcd As Double) As Double

        ' The result is 0 whenever a/d is at most 0.75. fcd must be positive. For example,
        ' pw=0.005, a/d=1.5 and fcd=24 give about 0.511.
        FunBtw = 4.2 * (100 * pw) ^ (1 / 3) * (a / d - 0.75) / Math.Sqrt(fcd)
        If FunBtw < 0 Then FunBtw = 0
    End Function

    ''' <summary>
    ''' (土木学会論文集　Ｎo.709　2002.4　ディープビームにおける設計手法の高度化に関する総合的研究成果　平成12年5月　国総研資料第20号)より
    ''' </summary>
    ''' <param name="r_d">たわみの最大点が部材軸線上にないことに起因する影響を補正する係数 たわみの最大点が部材軸線上にない場合に採用することとしているが、今のところ最大点上にある場合のみを対象としている</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FunAlfa(Optional ByVal r_d As Double = 0.1) As Double
        ' The denominator equals 1+3.33*0.05, so r_d=0.05 gives exactly 1, and the default of 0.1
        ' gives about 1.143.
        FunAlfa = (1 + 3.33 * r_d) / 1.1665
    End Function

    ''' <summary>
    ''' 補強筋ありの場合
    ''' ―コンクリート標準示方書　【設計編】　と　【構造性能照査編】　の比較検討―より
    ''' </summary>
    ''' <param name="BTd"></param>
    ''' <param name="BTw"></param>
    ''' <param name="BTp"></param>
    ''' <param name="BTa"></param>
    ''' <param name="Alfa"></param>
    ''' <param name="Fdd"></param>
    ''' <param name="bw">単位:ｍm</param>
    ''' <param name="dd">単位:mm</param>
    ''' <param name="Gb"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function funVdd補強筋あり(ByVal BTd As Double, ByVal BTw As Double, ByVal BTp As Double, ByVal BTa As Double, ByVal Alfa As Double, ByVal Fdd As Double, ByVal bw As Double, ByVal dd As Double, ByVal Gb As Double) As Double
        ' Unlike funVdd, this has no unit factors. bw and dd are used in mm as given, so the
        ' result is in Fdd×mm² divided by Gb.
        funVdd補強筋あり = (BTd + BTw) * BTp * BTa * Alfa * Fdd * bw * dd / Gb
    End Function
End Module
