' Draws one load case's load diagram for the front wall, loaded from below, into a print file
' through CPrnGraph. Earth-pressure layers are drawn as closed outlines. Residual water pressure
' is stacked on them, and for pattern 2 emergency so is drawback wave pressure. For pattern 1
' emergency with DsSw = 1, a hydrodynamic pressure curve is added. Data points use elevations
' minus LB.据付高, so the base sits at y = 0. Elevations where a load starts or changes gather in
' KikanF while drawing, and only after all loads are drawn do they become the dimension chain.
' Heading positions set at the top (PmTo) are reused as the x columns for check-wall value labels.
Option Strict Off
Option Explicit On
Imports System.Math
Module mdlFigure11
    '*********************************************************************************************
    '   機能：　 前壁に下面より作用する荷重図を印字
    '   引数：    ByVal fno        As Integer        ファイル番号
    '             ByVal P0         As CPoint         フレームの左下基点
    '             ByVal G_Width    As Double         フレームの幅
    '             ByVal G_Height   As Double         フレームの高さ
    '             ByVal DataRect   As CRect          データー表示範囲
    '           ByVal LoadNo       As enm荷重番号    荷重ケース
    '             Optional ByVal 全高寸法印字Sw As Integer   1=印字，0=非印字
    '   機能説明：
    '    1.印字範囲　：　底面標高(据付高)を前壁全高の底面Yとする．
    '    3.荷重配分　： 前壁盛土側に横一文字で，折れ線を順に結ぶ
    '    5.荷重間寸法：　前壁全高の（-100）の位置に印字
    '    6.外形寸法　：　前壁全高の（-200）の位置に印字
    '*********************************************************************************************
    Public Sub FrontLoad(ByVal fno As Integer, ByVal P0 As CPoint,
                         ByVal G_Width As Double, ByVal G_Height As Double,
                         ByVal DataRect As CRect, ByVal LoadNo As enm荷重番号,
                         Optional ByVal 全高寸法印字Sw As Integer = 0)

        Dim i As Integer, sTemp As String

        ' The file number, frame and data range are set on PrnGraph first, before any call that
        ' maps data coordinates onto the page.
        Dim PrnGraph As New CPrnGraph

        ' dblPm is scratch space reused for every outline, line and label point; GraphPoint often
        ' writes the page position of dblPm(1) into dblPm(2). PmTo holds the heading positions.
        Dim dblPm(0 To 10) As CPoint
        Dim PmTo(0 To 10) As CPoint
        ' KikanF gathers every elevation for the dimension chain. KikanT holds only earth-pressure
        ' layer boundaries and seeds y, whose successive pairs bound the stacked-pressure strips.
        Dim KikanF As CSerial
        Dim KikanT As CSerial
        Dim y As CSerial
        ' Pe1 and Pe2 hold the values at a strip's two ends: index 0 is the base pressure, index 1
        ' the pressure stacked on it.
        Dim Pe1(2) As Double
        Dim Pe2(2) As Double
        Dim yTemp As Double, yA As Double, yE As Double, yY As Double
        Dim yBottom As Double, yLv As Double
        Dim dwp As Double, dwf As Double '前壁検討幅下端標高，検討厚さ
        Dim Target荷重 As enm荷重
        Dim H1 As Integer
        Dim ex As Double, ey As Double


        '   引数設定
        PrnGraph.SetFileNo(fno)
        PrnGraph.SetFrame(P0, G_Width, G_Height)
        PrnGraph.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnGraph.Drawframe(False)

        '前処理
        For i = 0 To (dblPm.Length - 1)
            dblPm(i) = New CPoint
        Next i
        For i = 0 To (PmTo.Length - 1)
            PmTo(i) = New CPoint
        Next i
        KikanF = New CSerial
        KikanT = New CSerial
        y = New CSerial
        '第1点のセット
        If LoadNo = 0 Then
            ' For case 0 the heading row is placed from max 常時 earth pressure plus max residual
            ' water pressure, otherwise from the data range's right edge; yY keeps the resulting
            ' page x as the column for the next heading.
            dblPm(1).x = LB.荷重土圧Max(enm荷重.ekj常時) + LB.荷重残留水圧Max()
        Else
            dblPm(1).x = DataRect.rihght
        End If
        dblPm(1).y = 0
        PrnGraph.GraphPoint(dblPm(1), dblPm(2))
        yY = dblPm(2).x
        ' The 土圧 heading sits 100 right of and 50 below the frame's lower-left base point.
        PmTo(0).x = P0.x + 100
        PmTo(0).y = P0.y - 50
        PrnGraph.TextG("土圧", PmTo(0), 1)
        ' Same condition as the residual water block further down. After this heading, yY moves
        ' 350 page units right for the third heading.
        If LoadNo = enm荷重番号.eno常時 Or (Not LB.検討パターン = 2) Or LB.残留水圧考慮 Then
            dblPm(1).x = LB.荷重土圧Max(enm荷重.ekj常時) + LB.荷重残留水圧Max()
            dblPm(1).y = 0
            PrnGraph.GraphPoint(dblPm(1), dblPm(2))

            PmTo(0).x = yY
            PmTo(0).y = P0.y - 50
            PrnGraph.TextG("残留水圧", PmTo(0), 1)
            yY = PmTo(0).x + 350
        End If
        ' At most one of 動水圧 and 引波波圧 appears, since they need patterns 1 and 2; either lands at
        ' column yY, and PmTo(1).x later positions the drawback wave values.
        If LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 And LB.DsSw = 1 Then
            PmTo(1).x = yY
            PmTo(1).y = P0.y - 50
            PrnGraph.TextG("動水圧", PmTo(1), 1)
        End If
        If LB.検討パターン = 2 And LoadNo = enm荷重番号.eno非常時 Then
            PmTo(1).x = yY
            PmTo(1).y = P0.y - 50
            PrnGraph.TextG("引波波圧", PmTo(1), 1)
        End If

        '   主寸法の印字
        If 全高寸法印字Sw = 1 Then
            ' The total height runs from DataRect top to bottom at offset -200, outside the -100
            ' chain drawn at the end.
            dblPm(0).x = 0 : dblPm(0).y = DataRect.top
            dblPm(1).x = 0 : dblPm(1).y = DataRect.bottom
            PrnGraph.MeasureH(dblPm(0), dblPm(1), -200, MdlString01.Format2(DataRect.top - DataRect.bottom, LB.fmt寸法), 2)
        End If

        Target荷重 = LB.Target荷重(LoadNo)
        KikanF.Clear() : KikanT.Clear()
        KikanF.DatAdd(LB.土圧標高(0, Target荷重))
        KikanT.DatAdd(LB.土圧標高(0, Target荷重))

        ' The layer count is that of the case drawn: index 0 常時, 1 地震時, 2 引波時. Both lists
        ' start at the top elevation of the first layer.
        For H1 = 0 To LB.土圧荷重層数(If(Target荷重 = enm荷重.ekj常時, 0, If(Target荷重 = enm荷重.ekj地震時, 1, 2))) - 1
            ' Each layer runs from its own boundary to the next. The second value is read at yA
            ' plus 1e-7, so it is taken just off the boundary on the yTemp side.
            yTemp = LB.土圧標高(H1, Target荷重)
            yA = LB.土圧標高(H1 + 1, Target荷重)
            Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
            Pe2(0) = LB.荷重土圧2(yA + 0.0000001, Target荷重)

            ' Corners go pressure at yTemp, pressure at yA, wall axis at yA, wall axis at yTemp.
            ' For example, boundaries 5.0 and 3.0 with 据付高 2.0 give y = 3.0 and 1.0.
            dblPm(0).x = Pe1(0) : dblPm(0).y = yTemp - LB.据付高()
            dblPm(1).x = Pe2(0) : dblPm(1).y = yA - LB.据付高()
            dblPm(2).x = 0 : dblPm(2).y = yA - LB.据付高()
            dblPm(3).x = 0 : dblPm(3).y = yTemp - LB.据付高()
            Call PrnGraph.PolylineD(dblPm, 4, True)      ' 荷重土圧
            sTemp = " " & Trim(MdlString01.Format2(Pe1(0), LB.fmt荷重))
            ' The first value is labelled at the axis corner with position 3, the second at the
            ' other axis corner with position 1.
            Call PrnGraph.TextD(sTemp, dblPm(3), 3)
            sTemp = " " & Trim(MdlString01.Format2(Pe2(0), LB.fmt荷重))
            Call PrnGraph.TextD(sTemp, dblPm(2), 1)

            ' n layers leave n + 1 elevations in both lists, counting the seed.
            KikanF.DatAdd(yA) : KikanT.DatAdd(yA)
        Next H1
        For H1 = 0 To 3
            ' An entry exactly equal to 1e-10 marks an unused slot; up to four check elevations
            ' are labelled PE1 to PE4.
            If Not LB.検討前壁(H1) = 0.0000000001 Then
                yTemp = LB.comp検討前壁(H1, enm検討前壁.ekf標高)
                Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                dblPm(0).x = 0 : dblPm(0).y = yTemp - LB.据付高()
                dblPm(1).x = Pe1(0) : dblPm(1).y = yTemp - LB.据付高()
                sTemp = "PE" & Format(H1 + 1, "0") & "="
                sTemp = sTemp & Trim(MdlString01.Format2(Pe1(0), LB.fmt荷重)) & "  "
                Call PrnGraph.TextD(sTemp, dblPm(1), 7)
                ' Draws a hatched line from the pressure value back to the wall axis. Parentheses
                ' around dblPm(1) pass a copy.
                Call PrnGraph.lineYaD((dblPm(1)), dblPm(0), 1) '  斜線

            End If

        Next H1

        ' y starts with the earth-pressure boundaries; residual and drawback elevations are
        ' appended so strips also split where those loads change.
        y.Clear()
        y.MultAdd(KikanT)
        ' Skipped only for pattern 2 emergency without residual water, matching the heading test.
        If (Not LB.検討パターン = 2) Or LB.残留水圧考慮 Or LoadNo = enm荷重番号.eno常時 Then
            '常時又は地震時の面により，残留水圧は異なる
            KikanF.DatAdd(LB.据付高)
            y.DatAdd(LB.据付高)
            ' H1 = 0 reads the residual water top elevation, H1 = 1 uses the base. Pattern 1
            ' emergency uses 地震時, pattern 2 emergency with residual water uses 引波時, and anything
            ' else uses 常時. The strips and check labels below choose the same way, so outline and
            ' labels agree.
            For H1 = 0 To 1
                If LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 Then
                    'パターン1
                    yTemp = IIf(H1 = 0, LB.荷重残留水圧(1, LEnum.enm荷重.ekj標高地震時), LB.据付高())
                    Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                    Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj地震時)
                ElseIf LB.検討パターン = 2 And LB.残留水圧考慮 And LoadNo = enm荷重番号.eno非常時 Then
                    yTemp = IIf(H1 = 0, LB.荷重残留水圧(1, LEnum.enm荷重.ekj標高地震時), LB.据付高())
                    Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                    Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj引波時)
                Else
                    yTemp = IIf(H1 = 0, LB.荷重残留水圧(1, LEnum.enm荷重.ekj標高), LB.据付高())
                    Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                    Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj常時)
                End If
                ' Values at or below 0.0001 count as absent: no label and no extra boundary.
                If Pe1(1) > 0.0001 Then
                    dblPm(3).x = Pe1(0) : dblPm(3).y = yTemp - LB.据付高()

                    sTemp = " " & Trim(MdlString01.Format2(Pe1(1), LB.fmt荷重))
                    Call PrnGraph.TextD(sTemp, dblPm(3), 1)
                    KikanF.DatAdd(yTemp)
                    y.DatAdd(yTemp)
                End If
            Next H1

            ' After sorting, consecutive entries are neighbouring boundaries.
            y.DatSort(True)

            ' Each pair forms one strip, with the second end nudged by 0.0001. For example, earth
            ' 10 / residual 0 at one end and earth 20 / residual 5 at the other gives x = 10, 10,
            ' 25, 20. The earth-pressure outline supplies the strip's fourth side.
            For H1 = 0 To y.Count - 2
                yTemp = y(H1)
                yA = y(H1 + 1) + 0.0001
                If LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 Then
                    'パターン1
                    Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                    Pe2(0) = LB.荷重土圧2(yA, Target荷重)
                    Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj地震時)
                    Pe2(1) = LB.荷重残留水圧2(yA, LEnum.enm荷重.ekj地震時)
                ElseIf LB.検討パターン = 2 And LB.残留水圧考慮 And LoadNo = enm荷重番号.eno非常時 Then
                    Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                    Pe2(0) = LB.荷重土圧2(yA, Target荷重)
                    Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj引波時)
                    Pe2(1) = LB.荷重残留水圧2(yA, LEnum.enm荷重.ekj引波時)
                Else
                    Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                    Pe2(0) = LB.荷重土圧2(yA, Target荷重)
                    Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj常時)
                    Pe2(1) = LB.荷重残留水圧2(yA, LEnum.enm荷重.ekj常時)
                End If
                ' A strip with no residual pressure at either end is not drawn.
                If (Pe1(1) > 0.0001) Or (Pe2(1) > 0.0001) Then
                    dblPm(0).x = Pe1(0) : dblPm(0).y = yTemp - LB.据付高()
                    dblPm(1).x = Pe1(0) + Pe1(1) : dblPm(1).y = yTemp - LB.据付高()
                    dblPm(2).x = Pe2(0) + Pe2(1) : dblPm(2).y = yA - LB.据付高()
                    dblPm(3).x = Pe2(0) : dblPm(3).y = yA - LB.据付高()
                    Call PrnGraph.PolylineD(dblPm, 4)
                End If
            Next H1

            For H1 = 0 To 3
                If Not LB.検討前壁(H1) = 0.0000000001 Then
                    If (LB.検討パターン = 2 And LB.残留水圧考慮) And LoadNo = enm荷重番号.eno非常時 Then
                        'パターン2 地震時
                        yTemp = LB.comp検討前壁(H1, enm検討前壁.ekf標高)
                        Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                        Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj引波時)
                    ElseIf LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 Then
                        yTemp = LB.comp検討前壁(H1, enm検討前壁.ekf標高)
                        Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                        Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj地震時)
                    Else
                        yTemp = LB.comp検討前壁(H1, enm検討前壁.ekf標高)
                        Pe1(0) = LB.荷重土圧2(yTemp, Target荷重)
                        Pe1(1) = LB.荷重残留水圧2(yTemp, LEnum.enm荷重.ekj常時)
                    End If

                    dblPm(0).x = Pe1(0) : dblPm(0).y = yTemp - LB.据付高()
                    dblPm(1).x = Pe1(0) + Pe1(1) : dblPm(1).y = yTemp - LB.据付高()
                    ' The stacked point's page position comes from GraphPoint. Its x is then
                    ' replaced by PmTo(0).x, so the value prints under the 残留水圧 heading at the
                    ' check height.
                    Call PrnGraph.GraphPoint(dblPm(1), dblPm(2))
                    dblPm(2).x = PmTo(0).x
                    sTemp = "" & "  " & Trim(MdlString01.Format2(Pe1(1), LB.fmt荷重)) & " "
                    Call PrnGraph.TextG(sTemp, dblPm(2), 1, 0, , True)
                    If Pe1(1) > 0.0001 Then
                        Call PrnGraph.lineYaD(dblPm(1), dblPm(0), 1) '  斜線
                    End If

                End If

            Next H1
        End If

        ' Drawback wave pressure stacks on earth pressure, plus residual water pressure when
        ' 残留水圧考慮. Index 0 of 荷重引波圧 gives the upper limit for drawn strips, and indexes 1 and 2
        ' give the labelled points.
        If LB.検討パターン = 2 And LoadNo = enm荷重番号.eno非常時 Then
            KikanF.DatAdd(LB.据付高)
            y.DatAdd(LB.据付高)
            yTemp = LB.荷重引波圧(0, enm荷重.ekj標高)
            KikanF.DatAdd(yTemp)
            y.DatAdd(yTemp)

            For H1 = 0 To 1
                yTemp = LB.荷重引波圧(H1 + 1, enm荷重.ekj標高)
                Pe2(0) = LB.荷重土圧2(yTemp, Target荷重) + IIf(LB.残留水圧考慮, LB.荷重残留水圧2(yTemp, enm荷重.ekj引波時), 0)
                Pe2(1) = LB.荷重引波圧2(yTemp)
                If Pe2(1) > 0.0001 Then
                    dblPm(3).x = Pe2(0) + Pe2(1) : dblPm(3).y = yTemp - LB.据付高()
                    sTemp = "" & Trim(MdlString01.Format2(Pe2(1), LB.fmt荷重)) & "  "
                    Call PrnGraph.TextD((sTemp), dblPm(3), 7)
                    KikanF.DatAdd(yTemp)
                    y.DatAdd(yTemp)

                End If

            Next H1
            ' The base and drawback elevations are now merged into y, so the list is sorted again.
            y.DatSort(True)


            ' dwp and dwf are reused as the strip's two elevations. A strip is drawn only when
            ' dwf, after its nudge, is below the 荷重引波圧(0) elevation.
            For H1 = 0 To y.Count - 2
                dwp = y(H1)
                dwf = y(H1 + 1) + 0.0001
                Pe1(0) = LB.荷重土圧2(dwp, Target荷重) +
                        IIf(LB.残留水圧考慮, LB.荷重残留水圧2(dwp, LEnum.enm荷重.ekj引波時), 0)
                Pe2(0) = LB.荷重土圧2(dwf, Target荷重) + IIf(LB.残留水圧考慮, LB.荷重残留水圧2(dwf, LEnum.enm荷重.ekj引波時), 0)
                Pe1(1) = LB.荷重引波圧2(dwp) : Pe2(1) = LB.荷重引波圧2(dwf)
                If Pe1(1) > 0.0001 Or Pe2(1) > 0.0001 Then
                    dblPm(0).x = Pe1(0) : dblPm(0).y = dwp - LB.据付高()
                    dblPm(1).x = Pe1(0) + Pe1(1) : dblPm(1).y = dwp - LB.据付高()
                    dblPm(2).x = Pe2(0) + Pe2(1) : dblPm(2).y = dwf - LB.据付高()
                    dblPm(3).x = Pe2(0) : dblPm(3).y = dwf - LB.据付高()
                    If dwf < LB.荷重引波圧(0, enm荷重.ekj標高) Then
                        Call PrnGraph.PolylineD(dblPm, 4)
                    End If
                End If
            Next H1


            ' Labels work as in the residual check block, but use column PmTo(1).x under the 引波波圧
            ' heading.
            For H1 = 0 To 3
                If Not LB.検討前壁(H1) = 0.0000000001 Then
                    dwp = LB.comp検討前壁(H1, enm検討前壁.ekf標高)
                    Pe1(0) = LB.荷重土圧2(dwp, Target荷重) +
                            IIf(LB.残留水圧考慮, LB.荷重残留水圧2(dwp, LEnum.enm荷重.ekj引波時), 0)
                    Pe1(1) = LB.荷重引波圧2(dwp)

                    dblPm(0).x = Pe1(0) : dblPm(0).y = dwp - LB.据付高()
                    dblPm(1).x = Pe1(0) + Pe1(1) : dblPm(1).y = dwp - LB.据付高()
                    Call PrnGraph.GraphPoint(dblPm(1), dblPm(2))
                    dblPm(2).x = PmTo(1).x
                    sTemp = "" & "  " & Trim(MdlString01.Format2(Pe1(1), LB.fmt荷重)) & " "
                    Call PrnGraph.TextG(sTemp, dblPm(2), 1, 0, , True)
                    If Pe1(1) > 0.0001 Then
                        Call PrnGraph.lineYaD(dblPm(1), dblPm(0), 1) '  斜線
                    End If

                End If


            Next H1

        End If

        ' Check elevations join KikanF only here, so they split the dimension chain but not the
        ' pressure strips.
        For H1 = 0 To 3
            If Not LB.検討前壁(H1) = 0.0000000001 Then
                KikanF.DatAdd(LB.comp検討前壁(H1, enm検討前壁.ekf標高))
            End If
        Next H1
        ' Ascending order makes each consecutive pair one dimension span. Labels alternate right
        ' and left, so adjacent values sit on opposite sides.
        KikanF.DatSort(False) ' 標高(昇順に
        For H1 = 0 To KikanF.Count - 2
            dblPm(0).x = 0 : dblPm(0).y = KikanF(H1) - LB.据付高()
            dblPm(1).x = 0 : dblPm(1).y = KikanF(H1 + 1) - LB.据付高()
            Call PrnGraph.MeasureH(dblPm(0), dblPm(1), -100, MdlString01.Format2(KikanF(H1 + 1) - KikanF(H1), LB.fmt寸法),
                            IIf(H1 Mod 2 = 0, mdl構造体LB.enm位置.eps右中, mdl構造体LB.enm位置.eps左中))
        Next H1

        '   静水位
        If LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 And LB.DsSw = 1 Then
            ' The curve hangs off yA, the combined earth and seismic residual pressure at the
            ' base. A vertical baseline is drawn at yA from the base up to DsLv.
            yBottom = 0

            yA = LB.荷重土圧2(LB.据付高(), Target荷重) + LB.荷重残留水圧2(LB.据付高(), enm荷重.ekj地震時)
            yE = yA : yTemp = LB.DsLv - LB.据付高()
            dblPm(0).x = yA : dblPm(0).y = yBottom
            dblPm(1).x = yE : dblPm(1).y = yTemp
            PrnGraph.PolylineD(dblPm, 2)
            dblPm(0).x = yE : dblPm(0).y = yTemp
            ' Steps down by 0.01 from just below DsLv. DousuiK is called with the absolute
            ' elevation, and its ey is the offset from the baseline. Each segment starts where the
            ' previous one ended, so 2.0 above the base gives about 200 segments.
            For yLv = (yTemp - 1 / 100) To yBottom Step -1 / 100#
                LB.DousuiK((yLv + LB.据付高()), ex, ey)
                dblPm(1).x = yA + ey : dblPm(1).y = yLv
                Call PrnGraph.PolylineD(dblPm, 2)
                dblPm(0).x = dblPm(1).x : dblPm(0).y = dblPm(1).y
            Next yLv
            ' The base point is evaluated separately, because stepping a Double may end short of
            ' exactly 0. The closing line then returns to the baseline.
            LB.DousuiK(LB.据付高, ex, ey)
            dblPm(1).x = yA + ey : dblPm(1).y = yBottom
            Call PrnGraph.PolylineD(dblPm, 2) '     ２点折れ線
            dblPm(0).x = yA : dblPm(0).y = yBottom
            Call PrnGraph.PolylineD(dblPm, 2)

            For H1 = 0 To 3
                If Not LB.検討前壁(H1) = 0.0000000001 Then
                    ' This elevation is the slot value plus 据付高 plus 底版厚, not comp検討前壁 as above.
                    ' ey prints with three decimals at column yY, under the 動水圧 heading.
                    yLv = LB.検討前壁(H1) + LB.据付高() + LB(enm寸法.esz底版厚)
                    LB.DousuiK(yLv, ex, ey)
                    dblPm(0).x = yA : dblPm(0).y = yLv - LB.据付高()
                    dblPm(1).x = yA + ey : dblPm(1).y = dblPm(0).y
                    Call PrnGraph.GraphPoint(dblPm(0), dblPm(2))
                    dblPm(2).x = yY
                    sTemp = " " & Format(ey, "#0.000")
                    Call PrnGraph.TextG(sTemp, dblPm(2), 1, 0, , True)
                    Call PrnGraph.lineYaD(dblPm(1), dblPm(0), 1) '  斜線
                End If
            Next H1
        End If
    End Sub
End Module
