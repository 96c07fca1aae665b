''' <summary>
''' Draws the side elevation of the structure described by mdl変数.LB onto a Graphics surface, in one
''' of two drawing routines chosen by the shape type. Each routine builds a CPicGraph, sets its
''' frame and data rectangle, adjusts it with the shared cmnScale and draws the frame before any
''' geometry. It then fills a reusable CPoint array with coordinates taken from LB dimensions and
''' draws outline lines and inner lines in colors chosen by index. Both return CG.GraphX of the
''' overall depth dimension.
''' </summary>
Module mdlGnr01
    ''' <summary>
    ''' Module-level scale shared by both drawing routines and handed to GraphFrameAdjust on every
    ''' call.
    ''' </summary>
    Private cmnScale As Double


    Public Function GnrlSide(ByRef graph As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As mdl構造体LB.enmDrawFlag)

        ' Shape type 2 goes to the inclined-front-wall drawing; every other value, including 0 and
        ' 1, goes to GnrlSide1.
        If mdl変数.LB.形状種類 <> 2 Then
            GnrlSide = GnrlSide1(graph, P0, G_Width, G_Height, DataRect, AdjustType, vDrawFlag)
        Else
            GnrlSide = GnrlSide2(graph, P0, G_Width, G_Height, DataRect, AdjustType, vDrawFlag)
        End If

    End Function

    ''' <summary>
    ''' Ｗｉｄｔｈ　方向立面
    ''' </summary>
    ''' <param name="graph"></param>
    ''' <param name="P0"></param>
    ''' <param name="G_Width"></param>
    ''' <param name="G_Height"></param>
    ''' <param name="DataRect"></param>
    ''' <param name="vDrawFlag"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GnrlSide1(ByRef graph As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As mdl構造体LB.enmDrawFlag)
        ' Eleven points are allocated; later line sets reuse the low indices, so each set
        ' overwrites coordinates from the previous one.
        Dim GPoint(10) As CPoint
        Dim i As Integer
        Dim BxL0, BxL1, BxL2, BxL3, ByL0, ByL1, ByL2, ByL3, ByL4 As Double

        Dim CG As New CPicGraph
        CG.SetFrame(P0, G_Width, G_Height) '調整不要
        CG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        ' The frame and data rectangle must already be set here, because the adjustment works on
        ' them before any drawing.
        CG.GraphFrameAdjust(AdjustType, cmnScale)

        CG.Drawframe(graph, False)
        '外枠
        For i = 0 To GPoint.Length - 1
            GPoint(i) = New CPoint
        Next i

        ' BxL3 is the footing length plus the front wall thickness, giving the wall's back face in
        ' x.
        BxL0 = 0 : BxL1 = mdl変数.LB(LEnum.enm寸法.esz全奥行) : BxL2 = mdl変数.LB(LEnum.enm寸法.eszフーチング長) : BxL3 = BxL2 + mdl変数.LB(LEnum.enm寸法.esz前壁厚)
        ByL0 = 0 : ByL1 = mdl変数.LB(LEnum.enm寸法.esz全高さ) : ByL2 = ByL0 + mdl変数.LB(LEnum.enm寸法.esz底版厚)
        ' ByL4 stacks the footing haunch on top of the footing thickness, so points at ByL4 sit at
        ' the haunch top.
        ByL3 = ByL0 + mdl変数.LB(LEnum.enm寸法.eszフーチング厚) : ByL4 = ByL0 + mdl変数.LB(LEnum.enm寸法.eszフーチング厚) + mdl変数.LB(LEnum.enm寸法.eszフーチングハンチ)
        GPoint(0).x = BxL2 : GPoint(0).y = ByL4
        GPoint(1).x = BxL2 : GPoint(1).y = ByL1
        GPoint(2).x = BxL3 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚) : GPoint(2).y = ByL1
        GPoint(3).x = BxL3 + mdl変数.LB(LEnum.enm寸法.esz扶壁頂長) : GPoint(3).y = ByL1
        GPoint(4).x = BxL1 : GPoint(4).y = ByL2 + mdl変数.LB(LEnum.enm寸法.esz扶壁背高)
        GPoint(5).x = BxL1 : GPoint(5).y = ByL2
        GPoint(6).x = BxL1 : GPoint(6).y = ByL0
        GPoint(7).x = BxL0 : GPoint(7).y = ByL0
        GPoint(8).x = BxL0 : GPoint(8).y = ByL3

        ' The nine points 0 to 8 trace the outer outline from the haunch top at the front, over
        ' the top and down the back to the base.
        CG.PolylineD(graph, GPoint, 9, False, 0, CG.InttoColor(5))
        ' Shape 0 closes the footing with one slope from (0, footing top) to (BxL2, haunch top);
        ' shape 1 runs flat to BxL2 minus the haunch thickness, then slopes up.
        If mdl変数.LB.形状種類 = 0 Then
            GPoint(0).x = BxL0 : GPoint(0).y = ByL3
            GPoint(1).x = BxL2 : GPoint(1).y = ByL4
            CG.LineD(graph, GPoint(0), GPoint(1), 0, CG.InttoColor(5))
        ElseIf mdl変数.LB.形状種類 = 1 Then
            GPoint(0).x = BxL0 : GPoint(0).y = ByL3
            GPoint(1).x = BxL2 - mdl変数.LB(LEnum.enm寸法.eszハンチ厚) : GPoint(1).y = ByL3
            GPoint(2).x = BxL2 : GPoint(2).y = ByL4
            CG.LineD(graph, GPoint(0), GPoint(1), 0, CG.InttoColor(5))
            CG.LineD(graph, GPoint(1), GPoint(2), 0, CG.InttoColor(5))
        End If

        '工夫部分
        GPoint(0).x = BxL3 : GPoint(0).y = ByL1
        GPoint(1).x = BxL3 : GPoint(1).y = ByL2 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)
        GPoint(2).x = BxL3 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚) : GPoint(2).y = ByL2
        GPoint(3).x = BxL1 : GPoint(3).y = ByL2
        ' Draws three segments joining the four points, tracing the haunch corner between the wall
        ' face and the base slab top.
        For i = 0 To 2
            CG.LineD(graph, GPoint(i), GPoint(i + 1), 0, CG.InttoColor(4))
        Next i
        GPoint(0).x = BxL3 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚) : GPoint(0).y = ByL1
        GPoint(1).x = BxL3 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚) : GPoint(1).y = ByL2
        CG.LineD(graph, GPoint(0), GPoint(1), 0, CG.InttoColor(3))

        GPoint(0).x = BxL3 : GPoint(0).y = ByL2 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)
        ' The line ends HnL_X short of the full depth instead of reaching the back edge.
        GPoint(1).x = BxL1 - mdl変数.HnL_X : GPoint(1).y = ByL2 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)
        CG.LineD(graph, GPoint(0), GPoint(1), 0, CG.InttoColor(3))


        GnrlSide1 = CG.GraphX(mdl変数.LB(LEnum.enm寸法.esz全奥行))
    End Function

    ''' <summary>
    ''' Ｗｉｄｔｈ　方向立面（Ｌ型片持ち梁式逆Ｔ型）
    ''' </summary>
    ''' <param name="graph"></param>
    ''' <param name="P0"></param>
    ''' <param name="G_Width"></param>
    ''' <param name="G_Height"></param>
    ''' <param name="DataRect"></param>
    ''' <param name="vDrawFlag"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GnrlSide2(ByRef graph As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As mdl構造体LB.enmDrawFlag)
        Dim GPoint(10) As CPoint
        Dim i As Integer
        Dim BxL0, BxL1, BxL2, ByL0, ByL1, ByL2, ByL3 As Double
        Dim ky As Double

        Dim CG As New CPicGraph
        CG.SetFrame(P0, G_Width, G_Height) '調整不要
        CG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        CG.GraphFrameAdjust(AdjustType, cmnScale)

        CG.Drawframe(graph, False)
        '外枠
        For i = 0 To GPoint.Length - 1
            GPoint(i) = New CPoint
        Next i

        ' Angle of the inclined front wall from vertical, using its horizontal offset over the
        ' inclined height; for example an offset of 1.0 over a height of 5.0 minus 3.0 gives
        ' atan(0.5), about 0.464 rad.
        ky = Math.Atan(mdl変数.LB(LEnum.enm寸法.esz前壁水平距離) / (mdl変数.LB(LEnum.enm寸法.esz全高さ) - mdl変数.LB(LEnum.enm寸法.esz前壁鉛直部高)))

        BxL0 = 0
        BxL1 = mdl変数.LB(LEnum.enm寸法.esz全奥行)
        ByL0 = 0 : ByL1 = mdl変数.LB(LEnum.enm寸法.esz全高さ)
        BxL2 = mdl変数.LB(LEnum.enm寸法.esz前壁水平距離)
        ByL2 = ByL0 + mdl変数.LB(LEnum.enm寸法.esz底版厚)
        ByL3 = ByL0 + mdl変数.LB(LEnum.enm寸法.esz前壁鉛直部高)

        Dim lk1 As Double
        Dim lk4 As Double
        Dim lxk1 As Double
        Dim lxk2 As Double
        Dim lxk3 As Double
        Dim lxk4 As Double
        Dim lyk1 As Double
        Dim lyk2 As Double

        lk1 = mdl変数.LB(LEnum.enm寸法.esz前壁厚) : lk4 = mdl変数.LB(LEnum.enm寸法.eszハンチ厚)

        lxk1 = BxL2 + mdl変数.LB(LEnum.enm寸法.esz前壁厚) * Math.Cos(ky)
        lxk2 = BxL2 + (mdl変数.LB(LEnum.enm寸法.esz前壁厚) + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)) * Math.Cos(ky)

        lxk3 = BxL0 + mdl変数.LB(LEnum.enm寸法.esz前壁厚) / Math.Cos(ky) + mdl変数.LB(LEnum.enm寸法.eszハンチ厚) * Math.Tan(ky)
        ' Dividing by cos(ky) turns the wall plus haunch thickness into its horizontal width at x
        ' = 0.
        lxk4 = BxL0 + (mdl変数.LB(LEnum.enm寸法.esz前壁厚) + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)) / Math.Cos(ky)

        lyk1 = ByL1 - mdl変数.LB(LEnum.enm寸法.esz前壁厚) * Math.Sin(ky)
        lyk2 = ByL1 - (mdl変数.LB(LEnum.enm寸法.esz前壁厚) + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)) * Math.Sin(ky)

        GPoint(0).x = BxL0 : GPoint(0).y = ByL0
        GPoint(1).x = BxL0 : GPoint(1).y = ByL3
        GPoint(2).x = BxL2 : GPoint(2).y = ByL1
        GPoint(3).x = lxk2 : GPoint(3).y = lyk2
        GPoint(4).x = BxL1 : GPoint(4).y = lyk2
        GPoint(5).x = BxL1 : GPoint(5).y = ByL0
        GPoint(6).x = BxL0 : GPoint(6).y = ByL0
        For i = 0 To 6
            ' Mod 7 makes the last segment run from point 6 back to point 0; both sit at the
            ' origin, so the seven segments close the outline.
            CG.LineD(graph, GPoint(i), GPoint((i + 1) Mod 7), 0, CG.InttoColor(5))
        Next i

        GPoint(0).x = lxk1 : GPoint(0).y = lyk1
        GPoint(1).x = lxk3 : GPoint(1).y = ByL2 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)
        GPoint(2).x = lxk4 : GPoint(2).y = ByL2
        GPoint(3).x = BxL1 : GPoint(3).y = ByL2
        For i = 0 To 2
            CG.LineD(graph, GPoint(i), GPoint(i + 1), 0, CG.InttoColor(5))
        Next i

        GPoint(0).x = lxk2 : GPoint(0).y = lyk2
        GPoint(1).x = lxk4 : GPoint(1).y = ByL2
        CG.LineD(graph, GPoint(0), GPoint(1), 0, CG.InttoColor(3))

        GPoint(0).x = lxk3 : GPoint(0).y = ByL2 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)
        GPoint(1).x = BxL1 : GPoint(1).y = ByL2 + mdl変数.LB(LEnum.enm寸法.eszハンチ厚)
        CG.LineD(graph, GPoint(0), GPoint(1), 0, CG.InttoColor(3))

        ' The result is the graph's x mapping of the full depth, as in GnrlSide1.
        GnrlSide2 = CG.GraphX(mdl変数.LB(LEnum.enm寸法.esz全奥行))

    End Function

End Module
