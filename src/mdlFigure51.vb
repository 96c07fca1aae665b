''' <summary>
''' Draws one load diagram into a CPrnGraph frame and records each numbered load face in FL,
''' returning how many faces were numbered. It first marks the (Ａ)–(Ｃ) reference levels and the
''' layer dimensions, and collects every elevation where a load changes into the list Hs. After
''' sorting Hs, it walks each pair of neighbouring elevations and draws the earth-pressure band,
''' then the residual-water band and the 引波 band stacked on it. Each band is split into triangles or
''' rectangles, and each piece gets a circled number from the shared counter Ct and a matching
''' FaceAdd call. For pattern 1 under 非常時 with LB.DsSw = 1, it then traces a DousuiK curve.
''' </summary>
Module mdlFigure51
    ''' <summary>
    ''' Returns Ct, the number of circled face numbers drawn. Each number is paired with the FaceAdd
    ''' call that follows it, so FL's face order matches the numbers on the drawing.
    ''' </summary>
    Public Function CenterLoad(ByVal fno As Integer, _
    ByVal FL As CFaceList, _
    ByVal P0 As CPoint, _
    ByVal G_Width As Double, _
    ByVal G_Height As Double, _
    ByVal DataRect As CRect, _
    ByVal LoadNo As enm荷重番号, _
    Optional ByVal 全高寸法印字Sw As Integer = 0)
        '断面力図描画

        Dim O As New CPrnGraph  '2011/7
        Dim i As Integer
        ' The file number, frame and data rectangle must be set before any GraphPoint or drawing
        ' call, because those calls place points using this frame and range.
        O.SetFileNo(fno)
        O.SetFrame(P0, G_Width, G_Height) '作図範囲設定
        O.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom) 'データ範囲

        O.Drawframe(False)

        Dim R1 As Double
        Dim Ct As Integer
        Dim F1 As Double
        Dim F2 As Double
        Dim F3 As Double
        Dim sz As String
        Dim B() As CPoint
        ' ReDim B(10) gives eleven slots. Both arrays are filled with new CPoint objects so that
        ' later assignments to .x, .y and .p have an object to write into.
        ReDim B(10)
        Dim Buf() As CPoint
        ReDim Buf(10)
        For i = 0 To B.Length - 1
            B(i) = New CPoint
        Next i
        For i = 0 To Buf.Length - 1
            Buf(i) = New CPoint
        Next i
        Dim Hs As New CSerial
        Dim H2 As New CSerial
        Dim Pz(2) As Double
        Dim Qz(2) As Double
        Dim a As Double
        Dim b1 As Double
        Dim kk As enm荷重
        Dim DsSw As Boolean

        Dim id As Integer

        '底部標高
        If LB.FGaiSw = 0 Then

            ' With FGaiSw = 0 the bottom level F1 is raised by the 底版厚 dimension; otherwise it is
            ' the 据付高 level itself.
            F1 = LB.形状標高(enm標高.ehk据付高) + LB.寸法(enm寸法.esz底版厚)

        Else

            F1 = LB.形状標高(enm標高.ehk据付高)

        End If
        '扶壁・隔壁

        If LB.検討扶壁数 >= 2 Then

            F2 = LB.検討扶壁(0) + LB.寸法(enm寸法.esz底版厚) + LB.形状標高(enm標高.ehk据付高)

        Else

            ' With fewer than two 検討扶壁, F2 is set to 999.0 and is neither marked nor added to Hs.
            ' F3 follows the same rule when there are not exactly three.
            F2 = 999.0#

        End If

        If LB.検討扶壁数 = 3 Then

            F3 = LB.検討扶壁(1) + LB.寸法(enm寸法.esz底版厚) + LB.形状標高(enm標高.ehk据付高)

        Else

            F3 = 999.0#

        End If

        '全高の寸法印字
        If 全高寸法印字Sw = 1 Then
            'ST 全高の寸法印字

            B(0).x = 0.0#
            B(0).y = DataRect.top
            B(1).x = 0.0#
            B(1).y = DataRect.bottom
            sz$ = Format2((DataRect.top - DataRect.bottom), LB.fmt寸法)
            ' The full-height dimension is drawn at offset -600, outside the -500 layer dimensions
            ' and the -400 interval dimensions.
            O.MeasureH(B(0), B(1), -600, sz$, 2, 1.0E-10, 70)

            'ED 全高の寸法印字
        End If

        '荷重の種類
        kk = LB.Target荷重(LoadNo)
        Hs.Clear()

        '基礎上面
        B(0).x = 0.0#
        B(0).y = F1 - LB.据付高
        ' GraphPoint fills B(1) from B(0). B(1) is then moved 700 left so the (Ａ) label sits
        ' beside the axis.
        O.GraphPoint(B(0), B(1))
        B(1).x = B(1).x - 700
        O.TextG("(Ａ)", B(1), 6, 0, O.FontSize, False)

        If LB.検討扶壁数 >= 2 Then

            B(0).x = 0.0#
            B(0).y = F2 - LB.据付高
            O.GraphPoint(B(0), B(1))
            B(1).x = B(1).x - 700
            O.TextG("(Ｂ)", B(1), 6, 0, O.FontSize, False)

        End If

        If LB.検討扶壁数 = 3 Then

            B(0).x = 0.0#
            B(0).y = F3 - LB.据付高
            O.GraphPoint(B(0), B(1))
            B(1).x = B(1).x - 700
            O.TextG("(Ｃ)", B(1), 6, 0, O.FontSize, False)

        End If

        ' Hs collects every elevation that bounds a drawn band. Layer tops, residual-water levels,
        ' 引波 levels, 据付高 and F1–F3 are all added before sorting.
        Hs.DatAdd(LB.土圧標高(0.0#, kk))

        ' The layer count is that of the case kk (0 常時, 1 地震時, 2 引波時). The loop reads
        ' elevation i + 1, so there is one more elevation than layers.
        For i = 0 To LB.土圧荷重層数(If(kk = enm荷重.ekj常時, 0, If(kk = enm荷重.ekj地震時, 1, 2))) - 1

            B(0).x = 0.0#
            B(0).y = LB.土圧標高(i, kk) - LB.据付高
            B(1).x = 0.0#
            B(1).y = LB.土圧標高(i + 1, kk) - LB.据付高
            '寸法線
            sz$ = Format2((LB.土圧標高(i, kk) - LB.土圧標高(i + 1, kk)), LB.fmt寸法)
            O.MeasureH(B(0), B(1), -500, sz$, 2, 1.0E-10, 70)
            Hs.DatAdd(LB.土圧標高(i + 1, kk))

        Next i

        Hs.DatAdd(LB.据付高)

        ' For each case, i = 0 adds the second 荷重残留水圧 elevation and i = 1 adds 据付高 as b1. The
        ' 検討パターン and LoadNo pick which elevation set is read.
        For i = 0 To 1

            If LB.検討パターン = 2 And LB.残留水圧考慮 And LoadNo = enm荷重番号.eno非常時 Then
                a = LB.荷重残留水圧(i, enm荷重.ekj標高引波時)
                b1 = IIf(i = 0, LB.荷重残留水圧(1, enm荷重.ekj標高引波時), LB.据付高)
                Pz(0) = LB.荷重土圧2(b1, kk)
                Pz(1) = LB.荷重残留水圧2(b1, enm荷重.ekj引波時)
                Hs.DatAdd(b1)
            ElseIf LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 Then
                a = LB.荷重残留水圧(i, enm荷重.ekj標高地震時)
                b1 = IIf(i = 0, LB.荷重残留水圧(1, enm荷重.ekj標高地震時), LB.据付高)
                Pz(0) = LB.荷重土圧2(b1, kk)
                Pz(1) = LB.荷重残留水圧2(b1, enm荷重.ekj地震時)
                Hs.DatAdd(b1)
            Else
                a = LB.荷重残留水圧(i, enm荷重.ekj標高)
                b1 = IIf(i = 0, LB.荷重残留水圧(1, enm荷重.ekj標高), LB.据付高)
                Pz(0) = LB.荷重土圧2(b1, kk)
                Pz(1) = LB.荷重残留水圧2(b1, enm荷重.ekj常時)
                Hs.DatAdd(b1)
            End If

            B(0).x = 0.0#
            B(0).y = a - LB.据付高
            B(1).x = 0.0#
            B(1).y = b1 - LB.据付高

        Next i

        ' Only pattern 2 under 非常時 adds the two 引波圧 elevations, so only then does the band loop
        ' stop at them.
        If LB.検討パターン = 2 And LoadNo = enm荷重番号.eno非常時 Then

            Hs.DatAdd(LB.荷重引波圧(0, enm荷重.ekj標高))
            Hs.DatAdd(LB.荷重引波圧(1, enm荷重.ekj標高))

        End If

        Hs.DatAdd(F1)

        If LB.検討扶壁数 >= 2 Then Hs.DatAdd(F2)

        If LB.検討扶壁数 = 3 Then Hs.DatAdd(F3)

        Hs.DatSort(True)

        For i = 0 To Hs.Count - 2

            ' An interval is dimensioned only if its Hs(i) is at or below the first residual-water
            ' elevation.
            If Hs(i) <= LB.荷重残留水圧(0, enm荷重.ekj標高) Then

                ' When a tension force applies in 常時 and the pull position lies between Hs(i) and
                ' Hs(i+1), the dimension is split in two there. For example, Hs(i) = 5.0, Hs(i+1)
                ' = 3.0 and a pull position of 4.2 give 0.800 and 1.200.
                If LB.けん引力 > 0.0000000001 And LoadNo = enm荷重番号.eno常時 And Hs(i) >= LB.けん引位置 And Hs(i + 1) < LB.けん引位置 Then

                    B(0).x = 0.0#
                    B(0).y = Hs(i) - LB.据付高
                    B(1).x = 0.0#
                    B(1).y = LB.けん引位置 - LB.据付高
                    sz$ = Format$(B(0).y - B(1).y, "#0.000")
                    O.MeasureH(B(0), B(1), -400, sz$, 2, 1.0E-10, 70)

                    B(0).x = 0.0#
                    B(0).y = LB.けん引位置 - LB.据付高
                    B(1).x = 0.0#
                    B(1).y = Hs(i + 1) - LB.据付高
                    sz$ = Format$(B(0).y - B(1).y, "#0.000")
                    O.MeasureH(B(0), B(1), -400, sz$, 2, 1.0E-10, 70)

                Else

                    B(0).x = 0.0#
                    B(0).y = Hs(i) - LB.据付高
                    B(1).x = 0.0#
                    B(1).y = Hs(i + 1) - LB.据付高
                    sz$ = Format$(B(0).y - B(1).y, "#0.000")
                    O.MeasureH(B(0), B(1), -400, sz$, 2, 1.0E-10, 70)

                End If

            End If

        Next i

        '200717
        If LB.けん引力 > 0.0000000001 And LoadNo = enm荷重番号.eno常時 Then

            ' A pull position above the first residual-water elevation lies outside every interval
            ' dimensioned above, so its gap to that elevation is dimensioned here.
            If LB.けん引位置 > LB.荷重残留水圧(0, enm荷重.ekj標高) Then

                '据付地盤面～けん引位置間寸法
                B(0).x = 0.0#
                B(0).y = LB.けん引位置 - LB.据付高
                B(1).x = 0.0#
                B(1).y = LB.荷重残留水圧(0, enm荷重.ekj標高) - LB.据付高
                sz$ = Format$(B(0).y - B(1).y, "#0.000")
                O.MeasureH(B(0), B(1), -400, sz$, 2, 1.0E-10, 70)

            End If

        End If
        '200717

        '200717
        If LB.けん引力 > 0.0000000001 And LoadNo = enm荷重番号.eno常時 Then

            B(0).x = 0.0#
            B(0).y = LB.けん引位置 - LB.据付高
            B(1).x = 0.0#
            B(1).y = LB.けん引位置 - LB.据付高
            ' B(0) and B(1) hold the same point, so B(2) and B(3) start equal. B(3) is then moved
            ' 300 left to form the line that carries the "P=" force label.
            O.GraphPoint(B(0), B(2))
            O.GraphPoint(B(1), B(3))

            B(3).x = B(3).x - 300
            O.LineYaG(B(2), B(3), 1)

            sz$ = Format(LB.けん引力, LB.fmt荷重)
            sz$ = "P=" & Trim(sz$)
            O.TextG(sz$, B(2), 1, 0.0#, O.FontSize, False)

        End If
        '200717

        Hs.DatSort(True)

        ' Each elevation in Hs is labelled 380 left of the axis, using the 標高 format.
        For i = 0 To Hs.Count - 1

            B(0).x = 0.0#
            B(0).y = Hs(i) - LB.据付高

            O.GraphPoint(B(0), B(1))

            B(2).x = B(1).x - 380
            B(2).y = B(1).y

            sz$ = Format2(Hs(i), LB.fmt標高)

            O.TextG(sz$, B(2), 1, 0.0#, O.FontSize, True)

        Next i


        If LB.NFhk = 0 Then

            ' FL is reset with the full width when NFhk = 0 and with half the width otherwise,
            ' along with the three levels F1–F3.
            FL.Clear(LB.寸法(enm寸法.esz全巾), F1, F2, F3)

        Else

            FL.Clear(LB.寸法(enm寸法.esz全巾) / 2, F1, F2, F3)

        End If

        '200717
        If (LB.けん引力 > 0.0000000001 And LoadNo = enm荷重番号.eno常時) Then

            ' DsSw = False means the tension face still has to be added. It becomes True after the
            ' first match, so the type-5 face is recorded at most once.
            DsSw = False

        Else

            DsSw = True

        End If
        '200717


        For i = 0 To Hs.Count - 2

            a = Hs(i)
            b1 = Hs(i + 1)

            '200717
            If DsSw = False Then

                '判定
                If Hs(i) <= F3 + 0.00001 And LB.けん引位置 >= F3 Then
                    '底部（最下層）以外かつけん引位置の層境界
                    FL.FaceAdd(5, LB.けん引力, LB.けん引位置, LB.けん引位置 - 1, 2)
                    DsSw = True

                ElseIf Hs(i) <= F2 + 0.00001 And LB.けん引位置 >= F2 Then

                    FL.FaceAdd(5, LB.けん引力, LB.けん引位置, LB.けん引位置 - 1, 2)
                    DsSw = True

                ElseIf Hs(i) <= F1 + 0.00001 And LB.けん引位置 >= F1 Then
                    '根入れ部分

                    FL.FaceAdd(5, LB.けん引力, LB.けん引位置, LB.けん引位置 - 1, 2)
                    DsSw = True

                End If

            End If

            '200717

            '土圧
            Qz(0) = LB.荷重土圧2(a, kk)
            ' Sampling just above b1 and exactly at b1 detects a step in earth pressure at the
            ' layer boundary. For example, 12.5 against 10.0 sets id = 1 and keeps 12.5 for this
            ' band. Values within 0.001001 of each other are merged.
            Pz(0) = LB.荷重土圧2(b1 + 0.00000001, kk)
            Pz(1) = LB.荷重土圧2(b1, kk)

            id = 0
            If Math.Abs(Pz(0) - Pz(1)) <= 0.001001 Then
                Pz(0) = Pz(1)
            Else
                id = 1
            End If

            ' The band is the quadrilateral from the load at a, to the load at b1, to the axis at
            ' b1, and back to the axis at a.
            B(0).x = Qz(0)
            B(0).y = a - LB.据付高
            B(1).x = Pz(0)
            B(1).y = b1 - LB.据付高
            B(2).x = 0.0#
            B(2).y = b1 - LB.据付高
            B(3).x = 0.0#
            B(3).y = a - LB.据付高

            sz$ = " " & Trim(Format2(Qz(0), LB.fmt荷重))
            O.TextD(sz, B(3), 3, 0.0#, 70, False)

            ' When there is no step, the bottom value equals the next band's top value, which is
            ' printed there. It is therefore skipped except on the last interval.
            If Pz(0) = Pz(1) And Not i = Hs.Count - 2 Then

            Else

                sz$ = " " & Trim(Format2(Pz(0), LB.fmt荷重))
                O.TextD(sz, B(2), 1, 0.0#, 70, False)

            End If

            O.PolylineD(B, 4, True)

            ' Only bands whose top lies above F1 are numbered and recorded. The diagonal B(0)–B(2)
            ' splits the trapezoid into two triangles, each numbered at the point
            ' Math01.CenterPoint returns into Buf(4).
            If a - 0.000001 > F1 Then '底部以外

                O.LineD(B(0), B(2), 3, 1)

                Buf(0).p = B(0)
                Buf(1).p = B(2)
                Buf(2).p = B(3)

                Math01.CenterPoint(Buf, 3, Buf(4))
                Ct = Ct + 1
                O.MaruNumD(Ct, Buf(4), O.FontSize)

                ' FaceAdd uses kind code 0 for earth-pressure faces, 1 for residual-water faces, 2
                ' for the tension face and 3 for 引波 faces. The first triangle is recorded from a
                ' to b1 and the second from b1 to a.
                FL.FaceAdd(3, B(0).x, a, b1, 0)

                Buf(0).p = B(0)
                Buf(1).p = B(1)
                Buf(2).p = B(2)

                Math01.CenterPoint(Buf, 3, Buf(4))
                Ct = Ct + 1
                O.MaruNumD(Ct, Buf(4), O.FontSize)

                FL.FaceAdd(3, B(1).x, b1, a, 0)

            End If
            '残留水
            Qz(2) = LB.荷重残留水圧2(a, enm荷重.ekj常時)
            Pz(2) = LB.荷重残留水圧2(b1, enm荷重.ekj常時)

            ' This block is skipped only for pattern 2 when residual water pressure is not
            ' considered and the case is not 常時.
            If Not LB.検討パターン = 2 Or LB.残留水圧考慮 Or LoadNo = enm荷重番号.eno常時 Then

                If LB.検討パターン = 2 And LB.残留水圧考慮 And LoadNo = enm荷重番号.eno非常時 Then
                    '引波時
                    Qz(0) = LB.荷重土圧2(a, kk)
                    Pz(0) = LB.荷重土圧2(b1, kk)

                    ' The same id is reused so that the water band starts from the same
                    ' earth-pressure value used for the band above.
                    If id = 1 Then

                        Pz(0) = LB.荷重土圧2(b1 + 0.00000001, kk)

                    End If

                    Qz(1) = LB.荷重残留水圧2(a, enm荷重.ekj引波時)
                    Pz(1) = LB.荷重残留水圧2(b1, enm荷重.ekj引波時)

                ElseIf LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 Then
                    '地震時
                    Qz(0) = LB.荷重土圧2(a, kk)
                    Pz(0) = LB.荷重土圧2(b1, kk)
                    If id = 1 Then
                        Pz(0) = LB.荷重土圧2(b1 + 0.00000001, kk)
                    End If
                    Qz(1) = LB.荷重残留水圧2(a, enm荷重.ekj地震時)
                    Pz(1) = LB.荷重残留水圧2(b1, enm荷重.ekj地震時)

                Else

                    Qz(0) = LB.荷重土圧2(a, kk)
                    Pz(0) = LB.荷重土圧2(b1, kk)

                    If id = 1 Then

                        Pz(0) = LB.荷重土圧2(b1 + 0.00000001, kk)

                    End If

                    Qz(1) = LB.荷重残留水圧2(a, enm荷重.ekj常時)
                    Pz(1) = LB.荷重残留水圧2(b1, enm荷重.ekj常時)

                End If

                ' The water band is drawn to the right of the earth-pressure line, from x = earth
                ' to x = earth + water at both a and b1.
                B(0).x = Qz(0)
                B(0).y = a - LB.据付高
                B(1).x = Qz(0) + Qz(1)
                B(1).y = a - LB.据付高
                B(2).x = Pz(0) + Pz(1)
                B(2).y = b1 - LB.据付高
                B(3).x = Pz(0)
                B(3).y = b1 - LB.据付高

                If Pz(1) > 0.001 Then
                    O.PolylineD(B, 4, False)

                    sz$ = Format2(Pz(1), LB.fmt荷重)
                    O.TextD(sz$, B(3), 1, 0.0#, 70, False)

                    If a - 0.000001 > F1 Then '底部以外


                        ' Equal water pressure at a and b1 gives a rectangle, recorded as one
                        ' four-point face. Otherwise the band is split into triangles, and the
                        ' upper one is drawn only when the water pressure at a exceeds 0.001.
                        If Qz(1) = Pz(1) Then '等圧面

                            Buf(0).p = B(0)
                            Buf(1).p = B(1)
                            Buf(2).p = B(2)
                            Buf(3).p = B(3)

                            Math01.CenterPoint(Buf, 4, Buf(4))
                            Ct = Ct + 1
                            O.MaruNumD(Ct, Buf(4), O.FontSize)
                            FL.FaceAdd(4, Pz(1), b1, a, 1)

                        Else

                            If Qz(1) > 0.001 Then

                                O.LineD(B(3), B(1), 3, 1)

                                Buf(0).p = B(0)
                                Buf(1).p = B(1)
                                Buf(2).p = B(3)

                                Math01.CenterPoint(Buf, 3, Buf(4))
                                Ct = Ct + 1
                                O.MaruNumD(Ct, Buf(4), O.FontSize)

                                FL.FaceAdd(3, Qz(1), a, b1, 1)

                            End If

                            Buf(0).p = B(1)
                            Buf(1).p = B(2)
                            Buf(2).p = B(3)

                            Math01.CenterPoint(Buf, 3, Buf(4))
                            Ct = Ct + 1
                            O.MaruNumD(Ct, Buf(4), O.FontSize)

                            FL.FaceAdd(3, Pz(1), b1, a, 1)

                        End If

                    End If

                End If

            End If

            If LB.検討パターン = 2 And LoadNo = enm荷重番号.eno非常時 Then

                ' The 引波 band starts from earth pressure plus, when it is considered, 引波時 residual
                ' water. It is sampled 0.0001 above b1, so a step at b1 is taken from this band's
                ' side.
                Qz(0) = LB.荷重土圧2(a, kk) + IIf(LB.残留水圧考慮, LB.荷重残留水圧2(a, enm荷重.ekj引波時), 0)
                Pz(0) = LB.荷重土圧2(b1 + 0.0001, kk) + IIf(LB.残留水圧考慮, LB.荷重残留水圧2(b1, enm荷重.ekj引波時), 0)
                Qz(1) = LB.荷重引波圧2(a)
                Pz(1) = LB.荷重引波圧2(b1 + 0.0001)

                B(0).x = Qz(0) + Qz(1)
                B(0).y = a - LB.据付高
                B(1).x = Pz(0) + Pz(1)
                B(1).y = b1 - LB.据付高
                B(2).x = Pz(0)
                B(2).y = b1 - LB.据付高
                B(3).x = Qz(0)
                B(3).y = a - LB.据付高

                ' The 引波 band is drawn only for intervals whose lower end is below the first 引波圧
                ' elevation.
                If b1 < LB.荷重引波圧(0, enm荷重.ekj標高) Then

                    O.PolylineD(B, 4, True)


                    sz$ = Format2(Pz(1), LB.fmt荷重)
                    O.TextD(sz$, B(2), 1, 0.0#, 70, False)
                    If a - 0.000001 > F1 Then '底部以外

                        If Qz(1) = Pz(1) Then '等圧面

                            Buf(0).p = B(0)
                            Buf(1).p = B(1)
                            Buf(2).p = B(2)
                            Buf(3).p = B(3)

                            Math01.CenterPoint(Buf, 4, Buf(4))
                            Ct = Ct + 1
                            O.MaruNumD(Ct, Buf(4), O.FontSize)
                            FL.FaceAdd(4, Pz(1), b1, a, 3)

                        Else

                            If Qz(1) > 0.001 Then

                                O.LineD(B(0), B(2), 3, 1)

                                Buf(0).p = B(0)
                                Buf(1).p = B(2)
                                Buf(2).p = B(3)

                                Math01.CenterPoint(Buf, 3, Buf(4))
                                Ct = Ct + 1
                                O.MaruNumD(Ct, Buf(4), O.FontSize)

                                FL.FaceAdd(3, Qz(1), a, b1, 3)

                            End If

                            Buf(0).p = B(0)
                            Buf(1).p = B(1)
                            Buf(2).p = B(2)

                            Math01.CenterPoint(Buf, 3, Buf(4))
                            Ct = Ct + 1
                            O.MaruNumD(Ct, Buf(4), O.FontSize)

                            FL.FaceAdd(3, Pz(1), b1, a, 3)

                        End If

                    End If

                End If

            End If

        Next i

        ' The return value is taken here. The curve block below draws only and does not change Ct.
        CenterLoad = Ct

        'Single面の場合の図心上の引波応力線
        If LB.検討パターン = 1 And LoadNo = enm荷重番号.eno非常時 And LB.DsSw = 1 Then

            ' From here F1, F2 and F3 are plain drawing coordinates: the base y, R1 as the x of
            ' the line's top, and the DsLv height above 据付高.
            F1 = 0.0#

            R1 = LB.荷重土圧2(LB.据付高, kk) + LB.荷重残留水圧2(LB.据付高, enm荷重.ekj地震時)

            F2 = R1

            F3 = LB.DsLv - LB.据付高

            B(0).x = R1
            B(0).y = F1
            B(1).x = F2
            B(1).y = F3

            O.PolylineD(B, 2, False)

            B(0).x = F2
            B(0).y = F3
            ' The curve is traced downward in 0.01 steps, and each segment is chained from the
            ' previous end point. Only the value DousuiK leaves in Buf(3).x is used.
            For b1 = F3 - 0.01 To F1 Step -0.01

                LB.DousuiK(b1 + LB.据付高, Buf(2).x, Buf(3).x)

                B(1).x = R1 + Buf(3).x
                B(1).y = b1
                O.PolylineD(B, 2, False)
                B(0).x = B(1).x
                B(0).y = B(1).y

            Next b1

            ' The final segment is closed at F1 separately, because a Double loop stepping by
            ' -0.01 may stop short of F1.
            LB.DousuiK(LB.据付高, Buf(2).x, Buf(3).x)

            B(1).x = R1 + Buf(3).x
            B(1).y = F1

            O.PolylineD(B, 2, False)

            B(0).x = R1
            B(0).y = F1

            O.PolylineD(B, 2, False)

            For i = 0 To LB.検討扶壁数 - 1

                ' Level i = 0 is the bottom, using the same FGaiSw rule as F1. Levels 1 and 2 add
                ' the 検討扶壁 heights above the 底版厚.
                If i = 0 Then '根入れ部底部以外

                    If LB.FGaiSw = 0 Then
                        a = LB.据付高 + LB.寸法(enm寸法.esz底版厚)
                    Else
                        a = LB.据付高
                    End If

                ElseIf i = 1 Then

                    a = LB.据付高 + LB.寸法(enm寸法.esz底版厚) + LB.検討扶壁(0)

                Else

                    a = LB.据付高 + LB.寸法(enm寸法.esz底版厚) + LB.検討扶壁(1)

                End If

                LB.DousuiK(a, Buf(2).x, Buf(3).x)

                B(0).x = R1
                B(0).y = a - LB.据付高
                B(1).x = R1 + Buf(3).x
                B(1).y = B(0).y

                O.GraphPoint(B(0), B(2))
                sz$ = " " & Format$(Buf(3).x, "#0.000")

                ' Each level's DousuiK value is printed to three decimals, and a line is drawn
                ' from the curve point back to the R1 base line.
                O.TextG(sz$, B(2), 1, 0.0#, 70, True)

                O.LineYaD(B(1), B(0), 1)

            Next i

        End If

    End Function

End Module
