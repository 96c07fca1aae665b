' Draws bottom-slab load diagrams through CPrnGraph, one routine per diagram, each writing to the
' output opened by file number fno. Every routine drives PrnG in the same order: SetFileNo,
' SetFrame, SetDataRect, Drawframe, then one outline with PolylineD, then marker lines and value
' labels for each point. Positions come from LB.comp底版位置 or Kjb.DX, and values come from methods
' and tables on LB and Kjb, which all routines read as shared state. diskLoad2, diskLoad1G,
' diskLoad3G and diskLoad7G first move DataRect vertically so their largest value fits, which has
' to happen before SetDataRect. The P labels written by diskLoad4 continue the numbering that
' diskLoad1 starts.
Option Strict Off
Option Explicit On
Module mdlFigure31
    ''' <summary>
    ''' Plots 地盤反力 along the slab. When 荷重地盤反力(1, ...) is positive it draws a trapezoid from Px(0)
    ''' to Px(3). Otherwise it draws a triangle ending at Px(4) with two width dimensions beneath
    ''' it. It then labels P1 onwards at the chosen slab positions.
    ''' </summary>
    Public Sub diskLoad1(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)

        Dim i As Integer, ktp As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        Dim obj As Object
        ' SetFrame and SetDataRect come before Drawframe and before every drawing call here, and
        ' nothing in the routine changes them afterwards.
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)
        '表示位置
        ReDim cp(10)
        ' ReDim cp(10) gives eleven slots that all hold Nothing. Each slot gets its own CPoint
        ' here because the code below writes .x and .y straight into them.
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ' Px(0) to Px(3) hold the four slab positions from comp底版位置. Slot 4 is filled separately
        ' with the position that ends the diagram.
        ReDim Px(4)
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        Px(4) = LB.荷重地盤反力(2, Draw荷重土圧)
        ' A value above 1e-10 selects the trapezoid over the full length. Zero, negative or tiny
        ' values take the triangle branch, which stops the reaction at Px(4).
        If LB.荷重地盤反力(1, Draw荷重土圧) > 0.0000000001 Then
            '一直線に描く
            cp(0).x = Px(0) : cp(0).y = 0
            cp(1).x = Px(3) : cp(1).y = 0
            cp(2).x = Px(3) : cp(2).y = LB.地盤反力(Px(3), Draw荷重土圧)
            cp(3).x = Px(0) : cp(3).y = LB.地盤反力(Px(0), Draw荷重土圧)
            ' The corners run along the baseline first and then back through the reaction heights
            ' at Px(3) and Px(0), so the four points trace the trapezoid in order.
            PrnG.PolylineD(cp, 4, True, 0, 3)
        Else
            '2本線に描く
            cp(0).x = Px(0) : cp(0).y = 0
            cp(1).x = Px(4) : cp(1).y = 0
            cp(2).x = Px(0) : cp(2).y = LB.地盤反力(Px(0), Draw荷重土圧)
            ' Only three points are passed, so the outline is the triangle with its height at
            ' Px(0), going to the baseline at Px(4).
            PrnG.PolylineD(cp, 3, True, 0, 3)
            'P1からP3までの幅を表示
            obj = Px(4)
            ' Px(4) goes through the Object variable obj for Format2 and is read back afterwards,
            ' so whatever Format2 leaves in its argument becomes the value used for the second
            ' width.
            strx = MdlString01.Format2(obj, "#0.000")
            Px(4) = obj
            ' The first dimension spans Px(0) to Px(4) and is labelled with Px(4) itself. The
            ' second spans Px(4) to Px(3) and is labelled with their difference, so Px(4) = 2.5
            ' and Px(3) = 6 label the widths from 2.5 and 3.5.
            PrnG.MeasureW(cp(0), cp(1), 50, strx, 4, 0.0000000001, 70)

            cp(3).x = Px(3) : cp(3).y = 0

            obj = Px(3) - Px(4)
            strx = MdlString01.Format2(obj, "#0.000")
            PrnG.MeasureW(cp(1), cp(3), 50, strx, 4, 0.0000000001, 70)

        End If
        '点の表示
        For i = 0 To IIf(LB.検討底版 = 0, 2, 3)
            ' This maps the loop index to a slab position. With 検討底版 = 0 the loop runs i = 0, 1, 2
            ' and gives ktp = 0, 1, 3, skipping Px(2). For any other value i and ktp both run 0 to
            ' 3.
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            ' GraphPoint fills cp(1) from the data point cp(0), so cp(1) no longer holds the
            ' outline corner. Its x is then paired with GraphRect.top and bottom.
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = PrnG.GraphRect.top
            cp(3).x = cp(1).x : cp(3).y = PrnG.GraphRect.bottom
            PrnG.LineYaG(cp(3), cp(2), 0)
            ' Numbers come from i + 1, so 検討底版 = 0 gives P1, P2, P3 (the last at Px(3)) and any
            ' other value gives P1 to P4. diskLoad4 continues from the next number.
            strx = "P" & Format(i + 1, "0") & "=" & MdlString01.Format2(LB.地盤反力(Px(ktp), Draw荷重土圧), "##0.000 ")
            PrnG.TextG(strx, cp(2), 7, 90, 70, True)

        Next i

    End Sub
    ''' <summary>
    ''' Plots the magnitude of 底版上載荷重2007 from the toe Px(1) to Px(3) as a trapezoid. Before that it
    ''' shifts the data rectangle so the value at Px(3) fits. It then labels q1 onwards with short
    ''' ticks.
    ''' </summary>
    Public Sub diskLoad2(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)

        Dim i As Integer, ktp As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        Dim maxYA As Double, Pmax As Double, Pmin As Double, yh As Double
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i

        ' The rectangle keeps its height, and its top becomes the larger of half the original top
        ' and the magnitude at Px(3). With top 10, bottom -10 and magnitude 3: maxYA = 5, yh = 5,
        ' giving top 5 and bottom -15. With magnitude 12: yh = -2, giving top 12 and bottom -8.
        ' Only the value at Px(3) enters this check.
        maxYA = DataRect.top / 2
        Pmax = Math.Abs(LB.底版上載荷重2007(LB.検討底版 + 1, Px(3), Draw荷重土圧))
        Pmin = IIf(maxYA > Pmax, maxYA, Pmax)
        yh = DataRect.top - Pmin

        DataRect.top = DataRect.top - yh
        DataRect.bottom = DataRect.bottom - yh

        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        ' Heights go through Math.Abs, so the outline plots magnitudes. The far end reads index
        ' 検討底版 + 1 of 底版上載荷重2007 and the toe end reads index 0.
        cp(0).x = Px(1) : cp(0).y = 0
        cp(1).x = Px(3) : cp(1).y = 0
        cp(2).x = Px(3) : cp(2).y = Math.Abs(LB.底版上載荷重2007(LB.検討底版 + 1, Px(3), Draw荷重土圧))
        cp(3).x = Px(1) : cp(3).y = Math.Abs(LB.底版上載荷重2007(0, Px(1), Draw荷重土圧))
        PrnG.PolylineD(cp, 4, True, 0, 3)
        '点の表示
        For i = 1 To IIf(LB.検討底版 = 0, 2, 3)
            ' The loop starts at 1, so Px(0) gets no label. ktp runs 1, 3 when 検討底版 = 0 and 1, 2,
            ' 3 otherwise.
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = cp(1).y
            ' The marker is a fixed line from the converted point to y minus 100, not a line
            ' across the full graph height.
            cp(3).x = cp(1).x : cp(3).y = cp(1).y - 100
            PrnG.LineYaG(cp(3), cp(2), 0)
            ' The first argument is i - 1, so q1 reads index 0 at Px(1) and the last label reads
            ' index 1 or 2 at Px(3). The value is shown as a magnitude, like the outline.
            strx = "q" & Format(i, "0") & "=" & MdlString01.Format2(Math.Abs(LB.底版上載荷重2007(i - 1, Px(ktp), Draw荷重土圧)), "##0.000 ")
            PrnG.TextG(strx, cp(2), 1, 90, 70, True)
        Next i
    End Sub
    '   一般の場合揚圧力
    Public Sub diskLoad3(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)

        ' Draws a triangle from Px(4), the eap距離 entry of 荷重揚圧力, to Px(3), with its height at
        ' Px(4) set by the magnitude of the eap強度 entry. It then marks Y1 onwards at the chosen
        ' slab positions.
        Dim i As Integer, ktp As Integer, j As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)
        '表示位置
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        Px(4) = LB.荷重揚圧力(LEnum.eap揚圧力.eap距離)
        cp(0).x = Px(4) : cp(0).y = 0
        cp(1).x = Px(3) : cp(1).y = 0
        cp(2).x = Px(4) : cp(2).y = Math.Abs(LB.荷重揚圧力(LEnum.eap揚圧力.eap強度))
        PrnG.PolylineD(cp, 3, True, 0, 3)
        j = IIf(LB.検討底版 = 0, 4, 5)
        '点の表示
        For i = 1 To IIf(LB.検討底版 = 0, 2, 3)
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            ' cp(4) is the point on the 揚圧力 curve at the same position, using the magnitude.
            ' GraphPoint converts it into cp(5).
            cp(4).x = Px(ktp) : cp(4).y = Math.Abs(LB.揚圧力(Px(ktp)))
            PrnG.GraphPoint(cp(0), cp(1))
            PrnG.GraphPoint(cp(4), cp(5))

            cp(2).x = cp(1).x : cp(2).y = PrnG.GraphRect.top
            ' The marker runs from the top edge of the graph area to the curve point cp(5), not to
            ' the baseline.
            PrnG.LineYaG(cp(2), cp(5), 0)
            ' The label shows 揚圧力 with its own sign, while the plotted point uses its magnitude.
            strx = "Y" & Format(i, "0") & "=" & MdlString01.Format2((LB.揚圧力(Px(ktp))), "##0.000 ")
            PrnG.TextG(strx, cp(2), 7, 90, 70, True)
        Next i
Exit_diskLoad3:
    End Sub
    '   一般のｇｌを想定した揚圧力
    Public Sub diskLoad3_G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)

        ' Draws the same diagram as diskLoad3 but reads 荷重揚圧力G and 揚圧力G. Its labels read Pu1
        ' onwards and show the negated 揚圧力G value.
        Dim i As Integer, ktp As Integer, j As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)
        '表示位置
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        Px(4) = LB.荷重揚圧力G(LEnum.eap揚圧力.eap距離)
        cp(0).x = Px(4) : cp(0).y = 0
        cp(1).x = Px(3) : cp(1).y = 0
        cp(2).x = Px(4) : cp(2).y = Math.Abs(LB.荷重揚圧力G(LEnum.eap揚圧力.eap強度))
        PrnG.PolylineD(cp, 3, True, 0, 3)
        j = IIf(LB.検討底版 = 0, 4, 5)
        '点の表示
        For i = 1 To IIf(LB.検討底版 = 0, 2, 3)
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            cp(4).x = Px(ktp) : cp(4).y = Math.Abs(LB.揚圧力G(Px(ktp)))
            PrnG.GraphPoint(cp(0), cp(1))
            PrnG.GraphPoint(cp(4), cp(5))

            cp(2).x = cp(1).x : cp(2).y = PrnG.GraphRect.top
            PrnG.LineYaG(cp(2), cp(5), 0)
            strx = "Pu" & Format(i, "0") & "=" & MdlString01.Format2(-LB.揚圧力G(Px(ktp)), "##0.000 ")
            PrnG.TextG(strx, cp(2), 7, 90, 70, True)


        Next i
Exit_diskLoad3:
    End Sub
    ''' <summary>
    ''' Plots 底版合成荷重2007 as a five-point outline from the toe Px(1) through Px(4) to Px(3). It
    ''' dimensions the toe-to-Px(4) span on each side of the zero crossing. It then labels P4
    ''' onwards, drawing each marker toward the bottom or top edge according to the value's sign.
    ''' </summary>
    Public Sub diskLoad4(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)

        Dim i As Integer, ktp As Integer, j As Integer
        Dim z1 As Double, z2 As Double
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        Dim obj As Object
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)
        '表示位置
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        Px(4) = LB.荷重地盤反力(2, Draw荷重土圧)

        If LB.荷重地盤反力(1, Draw荷重土圧) > 0.0000000001 Then
            '一直線に描く
            cp(0).x = Px(1) : cp(0).y = 0
            cp(1).x = Px(3) : cp(1).y = 0
            cp(2).x = Px(3) : cp(2).y = LB.底版合成荷重2007(LB.検討底版 + 1, Px(3), Draw荷重土圧)
            cp(3).x = Px(4) : cp(3).y = LB.底版合成荷重2007(3, Px(4), Draw荷重土圧)
            cp(4).x = Px(1) : cp(4).y = LB.底版合成荷重2007(0, Px(1), Draw荷重土圧)
            ' The corners are the baseline from Px(1) to Px(3), then the values at Px(3), Px(4)
            ' and Px(1). Index 3 of 底版合成荷重2007 is used at Px(4) and index 0 at Px(1).
            PrnG.PolylineD(cp, 5, True, 0, 3)
        Else
            '一直線に描く
            cp(0).x = Px(1) : cp(0).y = 0
            cp(1).x = Px(3) : cp(1).y = 0
            cp(2).x = Px(3) : cp(2).y = LB.底版合成荷重2007(LB.検討底版 + 1, Px(3), Draw荷重土圧)
            cp(3).x = Px(4) : cp(3).y = LB.底版合成荷重2007(3, Px(4), Draw荷重土圧)
            cp(4).x = Px(1) : cp(4).y = LB.底版合成荷重2007(0, Px(1), Draw荷重土圧)
            PrnG.PolylineD(cp, 5, True, 0, 3)
        End If
        Dim Pddx() As Double
        ReDim Pddx(10)
        '作用幅,作用幅つま先から
        z1 = cp(3).x - cp(4).x
        'ゼロ点　Px(4)   
        z2 = cp(4).y - cp(3).y
        ' This reads cp(3) and cp(4) exactly as the outline left them. z1 is Px(4) - Px(1) and z2
        ' is the drop in value over it, so dividing the value at Px(1) by the slope gives the
        ' distance from Px(1) where the straight line reaches zero. Example: 6 at Px(1), -2 at
        ' Px(4), z1 = 4 gives z2 = 8, slope 2 and a crossing at 3. A drop under 1e-5 counts as no
        ' crossing, which avoids dividing by zero.
        If Math.Abs(z2) < 0.00001 Then
            Pddx(0) = 0
        Else
            Pddx(0) = cp(4).y / (z2 / z1)
        End If
        ' A crossing strictly inside the span splits the dimension into two segments: Px(1) to the
        ' crossing, then the crossing to Px(4). When 荷重地盤反力(1, ...) is not positive, a third
        ' segment from Px(4) to Px(3) is added. In the example above, the segments are 3 and 1.
        If (0.00001 < Pddx(0) And Pddx(0) < z1) = True Then
            If LB.荷重地盤反力(1, Draw荷重土圧) > 0.0000000001 Then
                Pddx(1) = Px(4) - Px(1) - Pddx(0)
                ktp = 2
            Else
                Pddx(1) = Px(4) - Px(1) - Pddx(0)
                Pddx(2) = Px(3) - Px(4)
                ktp = 3
            End If

            ' z2 is reused as a running x position, so each segment starts where the previous one
            ' ended, beginning at Px(1). Pddx(i) is read back after Format2, in the same way as
            ' Px(4) in diskLoad1.
            z2 = Px(1)
            For i = 0 To ktp - 1
                obj = Pddx(i)
                strx = MdlString01.Format2(obj, "#0.000")
                Pddx(i) = obj
                cp(0).x = z2 : cp(1).x = cp(0).x + Pddx(i)
                cp(0).y = 0 : cp(1).y = 0
                ' Only the middle segment of three gets 8 as the fifth MeasureW argument.
                If ktp = 3 And i = 1 Then
                    PrnG.MeasureW(cp(0), cp(1), -400, strx, 8, 0.0000000001, 60)
                Else
                    PrnG.MeasureW(cp(0), cp(1), -400, strx, 4, 0.0000000001, 60)
                End If
                z2 = cp(1).x
            Next i
        Else
            ' With no crossing strictly between Px(1) + 1e-5 and Px(4), a single dimension covers
            ' Px(1) to Px(4) at offset -300 instead of -400.
            obj = z1
            strx = MdlString01.Format2(obj, "#0.000")
            z1 = obj
            cp(0).x = cp(4).x : cp(1).x = cp(3).x
            cp(0).y = 0 : cp(1).y = 0
            PrnG.MeasureW(cp(0), cp(1), -300, strx, 4, 0.0000000001, 60)
        End If


        '点の表示
        j = IIf(LB.検討底版 = 0, 4, 5)
        ' j is 4 when 検討底版 = 0 and 5 otherwise, so the labels read P4, P5 or P5, P6, P7. These
        ' follow on from diskLoad1's P1 to P3 or P1 to P4.
        For i = 1 To IIf(LB.検討底版 = 0, 2, 3)
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))

            cp(2).x = cp(1).x : cp(2).y = cp(1).y

            ' A positive value draws its marker from the bottom edge of the graph area and places
            ' the text with option 7. A zero or negative value draws from the top edge with option
            ' 1.
            If LB.底版合成荷重2007(ktp - 1, Px(ktp), Draw荷重土圧) > 0 Then
                cp(3).x = cp(1).x : cp(3).y = PrnG.GraphRect.bottom
                PrnG.LineYaG(cp(3), cp(2), 0)
                strx = "P" & Format(i + j - 1, "0") & "=" & MdlString01.Format2(LB.底版合成荷重2007(ktp - 1, Px(ktp), Draw荷重土圧), "###0.000 ")
                PrnG.TextG(strx, cp(2), 7, 90, 60, True)
            Else
                cp(3).x = cp(1).x : cp(3).y = PrnG.GraphRect.top
                PrnG.LineYaG(cp(3), cp(2), 0)

                strx = "P" & Format(i + j - 1, "0") & "=" & MdlString01.Format2(LB.底版合成荷重2007(ktp - 1, Px(ktp), Draw荷重土圧), "###0.000 ")
                PrnG.TextG(strx, cp(2), 1, 90, 60, True)
            End If
        Next i
Exit_diskLoad4:
    End Sub

    ''' <summary>
    ''' Plots Kjb.D3 column 0, negated, at the Kjb.DX positions 0 to 検討底版 + 1 as a trapezoid. It
    ''' first shifts the data rectangle so the largest negated value fits, then labels D1 onwards.
    ''' </summary>
    Public Sub diskLoad1G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect)

        Dim i As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim maxYA As Double, Pmax As Double, Pmin As Double, yh As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)

        ' Px has five slots and is filled up to index 検討底版 + 1, so 検討底版 can be at most 3 in this
        ' routine.
        For i = 0 To LB.検討底版 + 1
            Px(i) = Kjb.DX(i)
        Next i

        '範囲修正のための最大値最小値等の計算
        'データで定数で先に求めておく
        '（修正するDataRect.topはSubの中で変化するため）
        maxYA = DataRect.top / 2.0#
        'データ１の限界要素で定数表示
        Pmax = 0
        ' Pmax starts at 0, so only negative D3 entries can raise it; D3 values 2, -5 and -1 give
        ' Pmax = 5. The shift then works as in diskLoad2.
        For i = 0 To LB.検討底版 + 1
            'データの最大小　変数Pminに求める
            If Pmax < -Kjb.D3(i, 0) Then Pmax = -Kjb.D3(i, 0)
        Next i
        'グラフ高さの最大値とデータから求めた最大小値の大きい方を取る
        Pmin = IIf(maxYA > Pmax, maxYA, Pmax)
        'グラフ原点の位置の修正
        yh = DataRect.top - Pmin
        'グラフの範囲を修正する
        DataRect.top = DataRect.top - yh
        DataRect.bottom = DataRect.bottom - yh

        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        cp(0).x = Px(0) : cp(0).y = 0
        cp(1).x = Px(LB.検討底版 + 1) : cp(1).y = 0
        ' Only the two end values are joined by the outline. Interior D3 values appear only as
        ' labels.
        cp(2).x = Px(LB.検討底版 + 1) : cp(2).y = -Kjb.D3(LB.検討底版 + 1, 0)
        cp(3).x = Px(0) : cp(3).y = -Kjb.D3(0, 0)
        PrnG.PolylineD(cp, 4, True, 0, 3)

        For i = 0 To LB.検討底版 + 1
            cp(0).x = Px(i) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = cp(1).y
            cp(3).x = cp(1).x : cp(3).y = cp(1).y - 100
            PrnG.LineYaG(cp(3), cp(2), 0)
            ' The label shows D3 with its own sign, which is the opposite of the plotted height.
            strx = "D" & Format(i + 1, "0") & " " & MdlString01.Format2(Kjb.D3(i, 0), "###0.000 ")
            PrnG.TextG(strx, cp(2), 1, 90, 60, True)
        Next i
Exit_diskLoad1G:
    End Sub
    ''' <summary>
    ''' Draws the same ground-reaction diagram as diskLoad1. It differs only in the label text,
    ''' which depends on the load case, and in using 60 instead of 70 in TextG.
    ''' </summary>
    Public Sub diskLoad2G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)

        Dim i As Integer, ktp As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        Dim obj As Object
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        '表示位置
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i

        ReDim Px(4)
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        Px(4) = LB.荷重地盤反力(2, Draw荷重土圧)

        If LB.荷重地盤反力(1, Draw荷重土圧) > 0.0000000001 Then
            '一直線に描く
            cp(0).x = Px(0) : cp(0).y = 0
            cp(1).x = Px(3) : cp(1).y = 0
            cp(2).x = Px(3) : cp(2).y = LB.地盤反力(Px(3), Draw荷重土圧)
            cp(3).x = Px(0) : cp(3).y = LB.地盤反力(Px(0), Draw荷重土圧)
            PrnG.PolylineD(cp, 4, True, 0, 3)
        Else
            '2本線に描く
            cp(0).x = Px(0) : cp(0).y = 0
            cp(1).x = Px(4) : cp(1).y = 0
            cp(2).x = Px(0) : cp(2).y = LB.地盤反力(Px(0), Draw荷重土圧)
            PrnG.PolylineD(cp, 3, True, 0, 3)
            'P1からP3までの幅を表示
            obj = Px(4)
            strx = MdlString01.Format2(obj, "#0.000")
            Px(4) = obj
            PrnG.MeasureW(cp(0), cp(1), 50, strx, 4, 0.0000000001, 70)

            cp(3).x = Px(3) : cp(3).y = 0
            obj = Px(3) - Px(4)
            strx = MdlString01.Format2(obj, "#0.000")
            PrnG.MeasureW(cp(1), cp(3), 50, strx, 4, 0.0000000001, 70)
        End If
        '点の表示
        For i = 0 To IIf(LB.検討底版 = 0, 2, 3)
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = PrnG.GraphRect.top
            cp(3).x = cp(1).x : cp(3).y = PrnG.GraphRect.bottom
            PrnG.LineYaG(cp(3), cp(2), 0)
            ' The first point (i = 0, at Px(0)) never gets a prefix. Prefixed labels therefore
            ' start at Do1 or R'1 on the second position, numbered by i rather than i + 1.
            If Draw荷重土圧 = LEnum.enm荷重.ekj常時 And i > 0 Then
                strx = "Do" & Format(i, "0") & " "
            ElseIf Draw荷重土圧 = LEnum.enm荷重.ekj地震時 And i > 0 Then
                strx = "R'" & Format(i, "0") & " "
            Else
                strx = ""
            End If
            strx = strx & MdlString01.Format2(LB.地盤反力(Px(ktp), Draw荷重土圧), "##0.000 ")
            PrnG.TextG(strx, cp(2), 7, 90, 60, True)
        Next i

    End Sub
    ''' <summary>
    ''' Plots Kjb.wA column Ptn, negated, at the Kjb.DX positions in the same way diskLoad1G plots
    ''' D3. Its labels carry only the value.
    ''' </summary>
    Public Sub diskLoad3G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Ptn As Integer)

        Dim i As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim maxYA As Double, Pmax As Double, Pmin As Double, yh As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)
        For i = 0 To LB.検討底版 + 1
            Px(i) = Kjb.DX(i)
        Next i

        '範囲修正のための最大値最小値等の計算
        'データで定数で先に求めておく
        '（修正するDataRect.topはSubの中で変化するため）
        maxYA = DataRect.top / 2.0#
        'データ１の限界要素で定数表示
        Pmax = 0
        ' As in diskLoad1G, Pmax collects the largest negated wA value and never goes below 0.
        For i = 0 To LB.検討底版 + 1
            'データの最大小　変数Pminに求める
            If Pmax < -Kjb.wA(i, Ptn) Then Pmax = -Kjb.wA(i, Ptn)
        Next i
        'グラフ高さの最大値とデータから求めた最大小値の大きい方を取る
        Pmin = IIf(maxYA > Pmax, maxYA, Pmax)
        'グラフ原点の位置の修正
        yh = DataRect.top - Pmin
        'グラフの範囲を修正する
        DataRect.top = DataRect.top - yh
        DataRect.bottom = DataRect.bottom - yh

        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        cp(0).x = Px(0) : cp(0).y = 0
        cp(1).x = Px(LB.検討底版 + 1) : cp(1).y = 0
        cp(2).x = Px(LB.検討底版 + 1) : cp(2).y = -Kjb.wA(LB.検討底版 + 1, Ptn)
        cp(3).x = Px(0) : cp(3).y = -Kjb.wA(0, Ptn)
        PrnG.PolylineD(cp, 4, True, 0, 3)

        For i = 0 To LB.検討底版 + 1
            cp(0).x = Px(i) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = cp(1).y
            cp(3).x = cp(1).x : cp(3).y = cp(1).y - 100
            PrnG.LineYaG(cp(3), cp(2), 0)

            strx = MdlString01.Format2(Kjb.wA(i, Ptn), "###0.000 ")
            PrnG.TextG(strx, cp(2), 1, 90, 60, True)
        Next i

    End Sub
    '[Sptn] 0:土圧
    '[Sptn] 1:水圧
    Public Sub diskLoad4G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重, ByVal Ptn As Integer, ByVal Sptn As Integer)

        ' Plots Kjb.Pe (Sptn = 0) or Kjb.Ps (Sptn = 1) for pattern Ptn as a five-point outline at
        ' the Kjb.DX positions, with Px(4) between them. It dimensions around the zero crossing as
        ' diskLoad4 does and labels every DX position. Before drawing, it combines block weights
        ' and factor tables into GJF.
        Dim i As Integer, ktp As Integer
        Dim z1 As Double, z2 As Double
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        Dim obj As Object
        Dim IRA As Double, IWA As Double, Wp As Double, Wd As Double, Wq As Double, GJF As Double

        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)
        '表示位置
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)

        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        Px(4) = LB.荷重地盤反力(2, Draw荷重土圧)

        ' IRA is the first entry of Kjb.D2 and IWA is the first wA entry for pattern Ptn. Wp, Wd
        ' and Wq below depend on the wall shape and on Px(4).
        IRA = Kjb.D2(0)     ' 自立ブロック重量
        IWA = Kjb.wA(0, Ptn)    ' 自立ブロック上載荷重
        Dim hd As Double, hq As Double
        ' There are three cases. Shapes other than eskMigi use the full loads. eskMigi with Px(4)
        ' past eszC前壁水平中央 and up to esz全奥行 scales them by position. Any other eskMigi case sets Wp
        ' to 0.
        If LB.形状種類 <> LEnum.enm形状.eskMigi Then  '一般壁
            If LB.地表面高さ(Px(4)) > 0 Then
                ' Wd is -単重(3) times the rise of 地表面高さ at Px(4) above 潮位(2). It stays 0 unless
                ' that height is positive.
                hd = LB.地表面高さ(Px(4)) - LB.潮位(2)
                Wd = -LB.単重(3) * hd   '自立ブロック端部の土重量:外力
            Else
                Wd = 0                   '埋戻し土重量(荷重基本表)
            End If

            ' GnTei = 0 picks 単重(4) and any other value picks 単重(5); either is multiplied by the
            ' etsRWLto盤上 height and negated.
            If LB.GnTei = 0 Then '背面土
                Wq = -LB.単重(4) * LB.高さ(LEnum.enm高さ.etsRWLto盤上)        '地表面上載荷重:外力
            Else
                Wq = -LB.単重(5) * LB.高さ(LEnum.enm高さ.etsRWLto盤上)        '地表面上載荷重:外力
            End If
            Wp = Wd + Wq   '自立ブロック端部の外力の合計
        ElseIf Px(4) > LB(LEnum.enm寸法.eszC前壁水平中央) And Px(4) <= LB(LEnum.enm寸法.esz全奥行) Then
            '逆もたれの場合
            Dim hqt As Double

            If LB.TeiSt = 0 Then
                ' hq/hqt is the fraction of the span reached by Px(4), measured from eszC前壁水平中央
                ' when TeiSt = 0 and from 0 otherwise. For example, hqt = 4, hq = 1 and Wd + Wq =
                ' -20 give Wp = -5.
                hqt = LB(LEnum.enm寸法.esz全奥行) - LB(LEnum.enm寸法.eszC前壁水平中央)
                hq = Px(4) - LB(LEnum.enm寸法.eszC前壁水平中央)
            Else  'ｆｔ=0
                hqt = LB(LEnum.enm寸法.esz全奥行)
                hq = Px(4)
            End If

            If LB.GnTei = 0 Then '背面土
                '一様だと思われるが台形で計算
                Wq = -LB.単重(4) * LB.高さ(LEnum.enm高さ.etsRWLto盤上)        '地表面上載荷重:外力
            Else
                '一様だと思われるが台形で計算
                Wq = -LB.単重(5) * LB.高さ(LEnum.enm高さ.etsRWLto盤上)        '地表面上載荷重:外力
            End If
            Wd = -LB.単重(3) * LB.高さ(LEnum.enm高さ.etsRWLto天端高)        '地表面上載荷重:外力
            '桁畳み部地表面より高い
            Wp = (Wd + Wq) * hq / hqt

        Else
            Wp = 0
        End If
        'フーチング上載荷重
        Wq = LB.地盤反力(Px(4), Draw荷重土圧)
        'フーチング上水重量
        Wd = Kjb.wF(0, 0)
        ' Wq and Wd are overwritten just above, so their shape-dependent values reach GJF only
        ' through Wp. GJF weights IRA + Wp, IWA and 地盤反力 at Px(4) by GfJ, GfW and GfH for (Sptn,
        ' Ptn). Kjb.wF(0, 0) is added with GfF only when GnTei is not 0.
        If LB.GnTei = 0 Then
            GJF = LB.GfJ(Sptn, Ptn) * (IRA + Wp) + LB.GfW(Sptn, Ptn) * (IWA) + LB.GfH(Sptn, Ptn) * (Wq)   '2007B許容荷重度用
        Else
            GJF = LB.GfJ(Sptn, Ptn) * (IRA + Wp) + LB.GfW(Sptn, Ptn) * (IWA) + LB.GfH(Sptn, Ptn) * (Wq) + LB.GfF(Sptn, Ptn) * (Wd)    '2007B許容荷重度用
        End If
        ' With Marume_Sw = 1, GJF goes through Marume.funMarume with step 0.001.
        If mdl構造体LB.Marume_Sw = 1 Then GJF = Marume.funMarume(GJF, 0.001, 0)
        '作用幅,作用幅つま先から

        If LB.荷重地盤反力(1, Draw荷重土圧) > 0.0000000001 Then
            '一直線に描く
            cp(0).x = Kjb.DX(0) : cp(0).y = 0
            cp(1).x = Kjb.DX(LB.検討底版 + 1) : cp(1).y = 0
            ' IIf evaluates both Pe and Ps before choosing, so both tables must accept every index
            ' used here even though only one value is plotted.
            cp(2).x = Kjb.DX(LB.検討底版 + 1) : cp(2).y = IIf(Sptn = 0, Kjb.Pe(LB.検討底版 + 1, Ptn), Kjb.Ps(LB.検討底版 + 1, Ptn))
            cp(3).x = Px(4) : cp(3).y = IIf(Sptn = 0, Kjb.Pe(3, Ptn), Kjb.Ps(3, Ptn))
            cp(4).x = Kjb.DX(0) : cp(4).y = IIf(Sptn = 0, Kjb.Pe(0, Ptn), Kjb.Ps(0, Ptn))
            PrnG.PolylineD(cp, 5, True, 0, 3)
        Else
            '一直線に描く
            cp(0).x = Kjb.DX(0) : cp(0).y = 0
            cp(1).x = Kjb.DX(LB.検討底版 + 1) : cp(1).y = 0
            cp(2).x = Kjb.DX(LB.検討底版 + 1) : cp(2).y = IIf(Sptn = 0, Kjb.Pe(LB.検討底版 + 1, Ptn), Kjb.Ps(LB.検討底版 + 1, Ptn))
            cp(3).x = Px(4) : cp(3).y = IIf(Sptn = 0, Kjb.Pe(3, Ptn), Kjb.Ps(3, Ptn))
            cp(4).x = Kjb.DX(0) : cp(4).y = IIf(Sptn = 0, Kjb.Pe(0, Ptn), Kjb.Ps(0, Ptn))
            PrnG.PolylineD(cp, 5, True, 0, 3)
        End If
        Dim Pddx() As Double
        ReDim Pddx(10)
        '作用幅,作用幅つま先から
        z1 = cp(3).x - cp(4).x
        'ゼロ点　Px(4)   
        z2 = cp(4).y - cp(3).y
        ' This is the same zero-crossing split as diskLoad4, taken between the outline points at
        ' Kjb.DX(0) and Px(4). Every dimension in this routine uses offset -300.
        If Math.Abs(z2) < 0.00001 Then
            Pddx(0) = 0
        Else
            Pddx(0) = cp(4).y / (z2 / z1)
        End If
        If (0.00001 < Pddx(0) And Pddx(0) < z1) = True Then
            If LB.荷重地盤反力(1, Draw荷重土圧) > 0.0000000001 Then
                Pddx(1) = Px(4) - Px(1) - Pddx(0)
                ktp = 2
            Else
                Pddx(1) = Px(4) - Px(1) - Pddx(0)
                Pddx(2) = Px(3) - Px(4)
                ktp = 3
            End If

            z2 = Px(1)
            For i = 0 To ktp - 1
                obj = Pddx(i)
                strx = MdlString01.Format2(obj, "#0.000")
                Pddx(i) = obj
                cp(0).x = z2 : cp(1).x = cp(0).x + Pddx(i)
                cp(0).y = 0 : cp(1).y = 0
                If ktp = 3 And i = 1 Then
                    PrnG.MeasureW(cp(0), cp(1), -300, strx, 8, 0.0000000001, 60)
                Else
                    PrnG.MeasureW(cp(0), cp(1), -300, strx, 4, 0.0000000001, 60)
                End If
                z2 = cp(1).x
            Next i
        Else
            obj = z1
            strx = MdlString01.Format2(obj, "#0.000")
            z1 = obj
            cp(0).x = cp(4).x : cp(1).x = cp(3).x
            cp(0).y = 0 : cp(1).y = 0
            PrnG.MeasureW(cp(0), cp(1), -300, strx, 4, 0.0000000001, 60)
        End If
        '点の表示
        For i = 0 To LB.検討底版 + 1
            cp(0).x = Kjb.DX(i) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = cp(1).y
            ' Wp is reused to hold the plotted value at each position, replacing the load sum
            ' computed earlier.
            Wp = IIf(Sptn = 0, Kjb.Pe(i, Ptn), Kjb.Ps(i, Ptn))
            ' The prefix is Pd for Ptn 0 or 1 with Sptn 0, Ps for Ptn 0 with Sptn 1, and empty for
            ' any other combination. Numbering runs from 1 over every DX position, including the
            ' first.
            If Ptn = 0 And Sptn = 0 Then
                strx = "Pd" & Format(i + 1, "0")
            ElseIf Ptn = 0 And Sptn = 1 Then
                strx = "Ps" & Format(i + 1, "0")
            ElseIf Ptn = 1 And Sptn = 0 Then
                strx = "Pd" & Format(i + 1, "0")
            Else
                strx = ""
            End If

            ' The marker direction and text option follow the value's sign, as in diskLoad4.
            If Wp > 0 Then
                cp(3).x = cp(1).x : cp(3).y = PrnG.GraphRect.bottom
                PrnG.LineYaG(cp(3), cp(2), 0)
                strx = strx & MdlString01.Format2(Wp, "###0.000 ")
                PrnG.TextG(strx, cp(2), 7, 90, 50, True)
            Else
                cp(3).x = cp(1).x : cp(3).y = PrnG.GraphRect.top
                PrnG.LineYaG(cp(3), cp(2), 0)
                strx = strx & MdlString01.Format2(Wp, "###0.000 ")
                PrnG.TextG(strx, cp(2), 1, 90, 50, True)
            End If

        Next i
    End Sub

    ''' <summary>
    ''' Plots Kjb.wF column 0 as a trapezoid between the first and last Kjb.DX positions and labels
    ''' each position with its value only. Unlike diskLoad1G and diskLoad3G, it keeps DataRect as
    ''' passed and draws full-height markers.
    ''' </summary>
    Public Sub diskLoad5G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Ptn As Integer)

        Dim i As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph
        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i

        ReDim Px(4)

        For i = 0 To LB.検討底版 + 1
            Px(i) = Kjb.DX(i)
        Next i

        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        cp(0).x = Px(0) : cp(0).y = 0
        cp(1).x = Px(LB.検討底版 + 1) : cp(1).y = 0
        cp(2).x = Px(LB.検討底版 + 1) : cp(2).y = Kjb.wF(LB.検討底版 + 1, 0)
        cp(3).x = Px(0) : cp(3).y = Kjb.wF(0, 0)
        PrnG.PolylineD(cp, 4, True, 0, 3)

        For i = 0 To LB.検討底版 + 1
            cp(0).x = Px(i) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = PrnG.GraphRect.top
            cp(3).x = cp(1).x : cp(3).y = PrnG.GraphRect.bottom
            PrnG.LineYaG(cp(3), cp(2), 0)
            strx = MdlString01.Format2(Kjb.wF(i, 0), "###0.000 ")
            PrnG.TextG(strx, cp(2), 7, 90, 60, True)
        Next i
    End Sub
    ''' <summary>
    ''' Draws 底版前壁摩擦力常時 (JyoJiSw = 0) or 底版前壁摩擦力地震 as a triangle from Px(4) to Px(3), with its
    ''' height at Px(4). It then labels Df1 onwards from Kjb.Df column JyoJiSw.
    ''' </summary>
    Public Sub diskLoad6G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重, ByVal JyoJiSw As Integer)

        Dim i As Integer, ktp As Integer, j As Integer
        Dim cp() As CPoint
        Dim Px() As Double
        Dim strx As String
        Dim PrnG As CPrnGraph

        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)
        '表示位置
        ReDim cp(10)
        For i = 0 To cp.Length - 1
            cp(i) = New CPoint
        Next i
        ReDim Px(4)
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        If LB.TeiSt = 0 Then  'ft=0は荷重土圧選択を常時も地震時も同じにしたので,Only_1は使用しない
            Px(4) = LB(LEnum.enm寸法.eszC前壁水平中央) '荷重重心位置は断面の形で変わる
        Else 'ft=1
            Px(4) = LB(LEnum.enm寸法.eszフーチング長)
        End If
        cp(0).x = Px(4) : cp(0).y = 0
        cp(1).x = Px(3) : cp(1).y = 0
        cp(2).x = Px(4)
        If JyoJiSw = 0 Then
            cp(2).y = LB.底版前壁摩擦力常時
        Else
            cp(2).y = LB.底版前壁摩擦力地震
        End If
        PrnG.PolylineD(cp, 3, True, 0, 3)

        j = IIf(LB.検討底版 = 0, 4, 5)
        For i = 1 To IIf(LB.検討底版 = 0, 2, 3)
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = cp(1).y
            ' The tick goes to cp(1).y + 100, the opposite direction from the -100 ticks in
            ' diskLoad2 and diskLoad7G.
            cp(3).x = cp(1).x : cp(3).y = cp(1).y + 100
            PrnG.LineYaG(cp(3), cp(2), 0)
            ' Df is read at row i - 1, so the labels use rows 0 to 1 or 0 to 2, whichever Px
            ' position they sit on.
            strx = "Df" & Format(i, "0") & "=" & MdlString01.Format2(Kjb.Df(i - 1, JyoJiSw), "##0.000 ")
            PrnG.TextG(strx, cp(2), 7, 90, 60, True)
        Next i
    End Sub
    ''' <summary>
    ''' Draws 底版背面土圧常時 or 底版背面土圧地震 (chosen by JyoJiSw) as a triangle from Px(4) to Px(3), with its
    ''' height at Px(3). It first shifts the data rectangle so the largest negated Kjb.Dv value
    ''' fits, then labels Dv1 onwards.
    ''' </summary>
    Public Sub diskLoad7G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重, ByVal JyoJiSw As Integer)

        Dim i As Integer, ktp As Integer, j As Integer
        Dim maxYA As Double, Pmax As Double, Pmin As Double, yh As Double
        Dim strx As String
        Dim PrnG As CPrnGraph

        PrnG = New CPrnGraph
        PrnG.SetFileNo(fno) '図形を作成するするファイルを開く
        ' The shift is computed from Kjb.Dv rows 0 to 検討底版 + 1 in column JyoJiSw, before the frame
        ' is set, in the same way as diskLoad1G.
        maxYA = DataRect.top / 2.0#
        Pmax = 0
        For i = 0 To LB.検討底版 + 1
            'データの最大小　変数Pminに求める
            If Pmax < -Kjb.Dv(i, JyoJiSw) Then Pmax = -Kjb.Dv(i, JyoJiSw)
        Next i
        'グラフ高さの最大値とデータから求めた最大小値の大きい方を取る
        Pmin = IIf(maxYA > Pmax, maxYA, Pmax)
        'グラフ原点の位置の修正
        yh = DataRect.top - Pmin
        'グラフの範囲を修正する
        DataRect.top = DataRect.top - yh
        DataRect.bottom = DataRect.bottom - yh

        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        ' In this routine the point arrays are declared after the frame is drawn, with the same
        ' bounds 10 and 4 that the other routines get from ReDim.
        Dim cp(10) As CPoint, Px(4) As Double
        For i = 0 To UBound(cp)
            cp(i) = New CPoint
        Next i
        For i = 0 To 3
            Px(i) = LB.comp底版位置(i) 'Px(0)底版始点, Px(1)底版つま先, Px(2)フーチング原点, Px(3)フーチング終点
        Next i
        If LB.TeiSt = 0 Then  'ft=0は荷重土圧選択を常時も地震時も同じにしたので,Only_1は使用しない
            Px(4) = LB(LEnum.enm寸法.eszC前壁水平中央) '荷重重心位置は断面の形で変わる
        Else 'ft=1
            Px(4) = LB(LEnum.enm寸法.eszフーチング長)
        End If
        cp(0).x = Px(4) : cp(0).y = 0
        cp(1).x = Px(3) : cp(1).y = 0
        ' Unlike diskLoad6G, the triangle's height sits at Px(3) rather than at Px(4).
        cp(2).x = Px(3) : If JyoJiSw = 0 Then cp(2).y = LB.底版背面土圧常時 Else cp(2).y = LB.底版背面土圧地震
        PrnG.PolylineD(cp, 3, True, 0, 3)

        j = IIf(LB.検討底版 = 0, 4, 5)

        For i = 1 To IIf(LB.検討底版 = 0, 2, 3)
            ktp = i + IIf(LB.検討底版 = 0 And i = 2, 1, 0)
            cp(0).x = Px(ktp) : cp(0).y = 0
            PrnG.GraphPoint(cp(0), cp(1))
            cp(2).x = cp(1).x : cp(2).y = cp(1).y
            cp(3).x = cp(1).x : cp(3).y = cp(1).y - 100
            PrnG.LineYaG(cp(3), cp(2), 0)
            strx = "Dv" & Format(i, "0") & "=" & MdlString01.Format2(Kjb.Dv(i - 1, JyoJiSw), "##0.000 ")
            PrnG.TextG(strx, cp(2), 1, 90, 60, True)
        Next i
    End Sub
End Module
