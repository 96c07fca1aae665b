''' <summary>
''' Draws the outline of a retaining-wall section and places numbered labels on the regions used in
''' its weight and center-of-gravity tables, reading every size from LB. CenterGravity1 works out
''' its own corner coordinates from the basic sizes and numbers the regions with a running counter,
''' so skipped regions shift the later numbers. CenterGravity2 handles a front wall inclined by an
''' angle, takes most corners from precomputed 寸法2 values, adds chained dimension lines and uses
''' fixed label numbers. Both methods reuse one point array: low slots hold the vertices of the
''' current region, and slot 9 is passed to Math01.CenterPoint and then used as the label anchor.
''' </summary>
Module mdlFigure71

    ''' <summary>
    ''' 寸法・重量・重心30.9 寸法図　31.3　重量計算図
    ''' </summary>
    Public Sub CenterGravity1(ByVal pg As CPrnGraph)

        Dim ii As Integer
        ' Eleven reusable points, indices 0 to 10. Each region overwrites slots 0 to 3 with its
        ' vertices, so no slot may be assumed to keep a value from an earlier region.
        Dim p(10) As CPoint

        Dim pointXp As Double
        Dim pointFromW_sub As Double
        Dim pointToW As Double
        Dim pointToW_sub_up As Double
        Dim pointFromH As Double
        Dim pointFromHMA As Double
        Dim pointToH As Double
        Dim pointToH_sub As Double
        Dim pointToHWall As Double

        Dim pointno As Integer

        ' Every slot must hold an object before xy is called on it; an unset slot would throw a
        ' NullReferenceException.
        For ii = 0 To p.Length - 1
            p(ii) = New CPoint
        Next ii

        'シェイプの横座標
        pointXp = 0
        ' Horizontal stations: x = 0 at the left edge, the full depth, the footing length, and the
        ' footing length plus the front wall thickness. For example, a footing length of 2.0 and a
        ' wall thickness of 0.5 give 2.5.
        pointFromW_sub = LB.寸法(LEnum.enm寸法.esz全奥行)
        pointToW = LB.寸法(LEnum.enm寸法.eszフーチング長)
        pointToW_sub_up = pointToW + LB.寸法(LEnum.enm寸法.esz前壁厚)
        'シェイプの縦座標
        pointFromH = 0
        ' Vertical stations measured up from y = 0. The footing top plus the haunch gives
        ' pointToHWall; for example, 0.6 + 0.2 = 0.8.
        pointFromHMA = LB.寸法(LEnum.enm寸法.esz全高さ)
        pointToH = pointFromH + LB.寸法(LEnum.enm寸法.esz底版厚)
        pointToH_sub = pointFromH + LB.寸法(LEnum.enm寸法.eszフーチング厚)
        pointToHWall = pointFromH + LB.寸法(LEnum.enm寸法.eszフーチング厚) + LB.寸法(LEnum.enm寸法.eszフーチングハンチ)

        'フーチング部
        p(0).xy(pointXp, pointToH_sub) : p(1).xy(pointToW, pointToH_sub)
        ' Horizontal line at footing-thickness height, from x = 0 to the end of the footing.
        pg.LineD(p(0), p(1), 1, 1)
        ' Runs along base-slab height from the footing end to ハンチ厚 past the wall, which is the
        ' foot of the haunch drawn below.
        p(0).xy(pointToW, pointToH) : p(1).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.eszハンチ厚), pointToH)
        pg.LineD(p(0), p(1), 1, 1)
        ' Vertical line at the footing end, from the bottom up to the footing top plus its haunch.
        p(0).xy(pointToW, pointFromH) : p(1).xy(pointToW, pointToHWall)
        pg.LineD(p(0), p(1), 1, 1)
        '壁部分
        p(0).xy(pointToW_sub_up, pointToH + LB.寸法(LEnum.enm寸法.eszハンチ厚)) : p(1).xy(pointToW_sub_up, pointToH)
        pg.LineD(p(0), p(1), 1, 1)
        ' Vertical from full height down to base-slab height, 扶壁頂長 beyond the wall edge.
        p(0).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointFromHMA) : p(1).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointToH)
        pg.LineD(p(0), p(1), 1, 1)
        ' Horizontal at 扶壁背高 above the base slab, out to the full depth; with 扶壁背高 = 0 it lies on
        ' the base-slab line.
        p(0).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointToH + LB.寸法(LEnum.enm寸法.esz扶壁背高)) : p(1).xy(pointFromW_sub, pointToH + LB.寸法(LEnum.enm寸法.esz扶壁背高))
        pg.LineD(p(0), p(1), 1, 1)

        ' Labels count up from 1, and pointno advances only when a label is placed. When region ⑤
        ' is skipped, every later number drops by one.
        pointno = 1


        '       ”①      部分
        p(0).xy(pointToW, pointFromH) : p(1).xy(pointFromW_sub, pointToH)
        Math01.CenterPoint(p, 2, p(9))
        pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
        pointno += 1
        '       ”②      部分
        p(0).xy(pointToW, pointFromH) : p(1).xy(pointToW_sub_up, pointFromHMA)
        Math01.CenterPoint(p, 2, p(9))
        pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
        pointno += 1
        '       ”③       部分
        p(0).xy(pointToW_sub_up, pointToH) : p(1).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointFromHMA)
        p(2).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointFromHMA) : p(3).xy(pointToW_sub_up, pointToH)
        Math01.CenterPoint(p, 4, p(9))
        pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
        pointno += 1
        '       ”④       部分
        p(0).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointFromHMA) : p(1).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointToH)
        p(2).xy(pointFromW_sub, pointToH)
        Math01.CenterPoint(p, 3, p(9))
        pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
        pointno += 1
        '       ”⑤       部分
        If LB.寸法(LEnum.enm寸法.esz扶壁背高) > 0.0001 Then
            p(0).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointToH) : p(1).xy(pointFromW_sub, pointToH + LB.寸法(LEnum.enm寸法.esz扶壁背高))
            p(2).xy(pointFromW_sub, pointToH + LB.寸法(LEnum.enm寸法.esz扶壁背高)) : p(3).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.esz扶壁頂長), pointToH)
            Math01.CenterPoint(p, 4, p(9))
            pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
            pointno += 1
        End If
        '       ”⑥       部分
        p(0).xy(pointToW_sub_up, pointToH) : p(1).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.eszハンチ厚), pointFromHMA)
        p(2).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.eszハンチ厚), pointFromHMA)
        Math01.CenterPoint(p, 3, p(9))
        pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
        pointno += 1
        '       ”⑦      部分
        p(0).xy(pointToW_sub_up, pointToH) : p(1).xy(pointFromW_sub, pointToH + LB.寸法(LEnum.enm寸法.eszハンチ厚))
        ' Band of height ハンチ厚 above the base slab, from the wall edge to the full depth.
        p(2).xy(pointFromW_sub, pointToH + LB.寸法(LEnum.enm寸法.eszハンチ厚)) : p(3).xy(pointFromW_sub, pointToH)
        Math01.CenterPoint(p, 4, p(9))
        pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
        pointno += 1
        '       ”⑧      部分
        p(0).xy(pointToW_sub_up, pointToH) : p(1).xy(pointToW_sub_up, pointToH + LB.寸法(LEnum.enm寸法.eszハンチ厚))
        p(2).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.eszハンチ厚), pointToH)
        Math01.CenterPoint(p, 3, p(9))
        pg.TextD(MaruNum(pointno), p(9), 5, 0, 50)
        pointno += 1

        '       ”2      部分
        p(0).xy(pointToW_sub_up + LB.寸法(LEnum.enm寸法.eszハンチ厚), pointToH + LB.寸法(LEnum.enm寸法.eszハンチ厚))
        pg.TextD(MaruNum(pointno), p(0), 1, 0, 50)
        pointno += 1

        '形状３以外//////////////////////////////////////////////
        If LB.形状種類 <> 3 Then

            '       ”③      部分
            p(0).xy(pointXp, pointToH) : p(1).xy(pointToW, pointToH)
            p(2).xy(pointToW, pointFromH) : p(3).xy(pointXp, pointFromH)
            Math01.CenterPoint(p, 4, p(9))
            pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
            pointno += 1
            '       ”2      部分
            If LB.形状種類 = 0 Then
                p(0).xy(pointXp, pointToH_sub)
            Else
                p(0).xy(pointToW - LB.寸法(LEnum.enm寸法.eszハンチ厚), pointToH_sub)
            End If
            p(1).xy(pointToW, pointToH_sub) : p(2).xy(pointToW, pointToHWall)
            Math01.CenterPoint(p, 3, p(9))
            pg.TextD(MaruNum(pointno), p(9), 0, 0, 50)
            pointno += 1

        End If

    End Sub

    ''' <summary>
    ''' Variant for a front wall inclined by kape. It draws the outline from 寸法2 stations, then
    ''' chains of vertical, oblique and horizontal dimensions, then labels 1 to 12 always and 13 and
    ''' 14 only in the taller-vertical-part case.
    ''' </summary>
    Public Sub CenterGravity2(ByVal pg As CPrnGraph)

        Dim sc As String
        Dim ii As Integer
        Dim p(10) As CPoint

        Dim kape As Double

        Dim pointXp As Double
        Dim pointFromW As Double
        Dim pointFromH As Double
        Dim pointFromHMA As Double

        Dim pointToW As Double
        Dim pointToH As Double
        Dim pointToHBottom As Double
        Dim pointToHTop As Double

        Dim pointToW_up_Cos As Double
        Dim pointToW_up_COS_HUNTI As Double

        Dim pointToW_MuneAtu_Up_HALF As Double
        Dim pointToW_MuneAtu_Down_HALF As Double

        For ii = 0 To p.Length - 1
            p(ii) = New CPoint
        Next ii
        ' kape is the wall's angle from vertical: atan(horizontal distance / (全高さ − 前壁鉛直部高)). For
        ' example, 1.0 / 2.0 gives atan(0.5) ≈ 0.4636 rad, whose cosine is ≈ 0.894.
        kape = Math.Atan(LB.寸法(LEnum.enm寸法.esz前壁水平距離) / (LB.寸法(LEnum.enm寸法.esz全高さ) - LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)))


        'シェイプの横座標
        pointXp = 0
        pointFromW = LB.寸法(LEnum.enm寸法.esz全奥行)
        'シェイプの縦座標
        pointFromH = 0
        pointFromHMA = LB.寸法(LEnum.enm寸法.esz全高さ)
        pointToH = LB.寸法(LEnum.enm寸法.esz前壁水平距離)
        pointToHBottom = pointFromH + LB.寸法(LEnum.enm寸法.esz底版厚)
        pointToHTop = LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)

        pointToW = (pointFromHMA + pointFromH) / 2

        pointToW_up_Cos = LB.寸法(LEnum.enm寸法.esz前壁厚) * Math.Cos(kape)
        pointToW_up_COS_HUNTI = (LB.寸法(LEnum.enm寸法.esz前壁厚) + LB.寸法(LEnum.enm寸法.eszハンチ厚)) * Math.Cos(kape)
        pointToW_MuneAtu_Up_HALF = LB.寸法(LEnum.enm寸法.esz扶壁厚) / 2
        pointToW_MuneAtu_Down_HALF = LB.寸法(LEnum.enm寸法.esz扶壁厚) / 2

        'フーチング部
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estX5), LB.寸法2(LEnum.enm寸法2.esty2))
        ' Each segment's two endpoints are set before its LineD call.
        p(1).xy(LB.寸法2(LEnum.enm寸法2.estX5), LB.寸法(LEnum.enm寸法.esz底版厚))
        pg.LineD(p(0), p(1), 1, 1)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estX1), LB.寸法2(LEnum.enm寸法2.esty1))
        p(1).xy(LB.寸法2(LEnum.enm寸法2.estX1) - LB.寸法2(LEnum.enm寸法2.estw1), LB.寸法2(LEnum.enm寸法2.esty1))
        pg.LineD(p(0), p(1), 1, 1)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estX2), LB.寸法2(LEnum.enm寸法2.esty2))
        p(1).xy(LB.寸法2(LEnum.enm寸法2.estX2) - LB.寸法2(LEnum.enm寸法2.estw4), LB.寸法2(LEnum.enm寸法2.esty2))
        pg.LineD(p(0), p(1), 1, 1)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estx4), LB.寸法(LEnum.enm寸法.esz底版厚))
        p(1).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚))
        ' p(1) is the shared vertex: it is joined to p(0), to the haunch top at p(2), and back to
        ' x = 0.
        p(2).xy(LB.寸法2(LEnum.enm寸法2.estX11), LB.寸法(LEnum.enm寸法.esz底版厚) + LB.寸法(LEnum.enm寸法.eszハンチ厚))
        p(3).xy(0, LB.寸法(LEnum.enm寸法.esz底版厚))
        pg.LineD(p(0), p(1), 1, 1)
        pg.LineD(p(1), p(2), 1, 1)
        pg.LineD(p(3), p(1), 1, 1)

        '②～④部
        If LB.寸法(LEnum.enm寸法.esz前壁鉛直部高) > LB.寸法(LEnum.enm寸法.esz底版厚) Then
            '②部
            p(0).xy(0, LB.寸法(LEnum.enm寸法.esz前壁鉛直部高))
            ' Wall thickness divided by cos(kape) gives the horizontal width of the slanted wall.
            ' For example, 0.5 / 0.894 ≈ 0.559.
            p(1).xy(LB.寸法(LEnum.enm寸法.esz前壁厚) / Math.Cos(kape), LB.寸法(LEnum.enm寸法.esz前壁鉛直部高))
            pg.LineD(p(0), p(1), 1, 1)

            '③、④部
            p(1).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚))
            pg.LineD(p(0), p(1), 1, 1)

        End If

        '寸法線↑↓
        p(0).x = LB.寸法2(LEnum.enm寸法2.estX0)
        p(0).y = pointFromHMA
        p(1).x = pointFromW
        p(1).y = LB.寸法2(LEnum.enm寸法2.esty1)
        ' The text is computed as the height difference between full height and esty1; it is not
        ' measured from the points.
        sc = Format2((pointFromHMA - LB.寸法2(LEnum.enm寸法2.esty1)), LB.fmt寸法2)
        pg.MeasureH(p(0), p(1), 200, sc, 2)
        '寸法線続き
        p(0).x = LB.寸法2(LEnum.enm寸法2.estX1)
        p(0).y = LB.寸法2(LEnum.enm寸法2.esty1)
        p(1).x = pointFromW
        p(1).y = LB.寸法2(LEnum.enm寸法2.esty2)
        ' Continues the vertical chain from esty1 down to esty2, with the drop as its text.
        sc = Format2(LB.寸法2(LEnum.enm寸法2.esty1) - LB.寸法2(LEnum.enm寸法2.esty2), LB.fmt寸法2)
        pg.MeasureH(p(0), p(1), 200, sc, 6)

        '高さ
        p(0).x = pointFromW
        p(0).y = LB.寸法2(LEnum.enm寸法2.esty2)
        p(1).x = pointFromW
        p(1).y = pointToHBottom
        ' Last vertical link, from esty2 down to the base-slab top.
        sc = Format2(LB.寸法2(LEnum.enm寸法2.esty2) - pointToHBottom, LB.fmt寸法2)
        pg.MeasureH(p(0), p(1), 200, sc, 6)

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '↓↑    寸法線
        p(0).x = pointXp
        p(0).y = LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)
        p(1).x = LB.寸法2(LEnum.enm寸法2.estX0) - LB.寸法2(LEnum.enm寸法2.estw3)
        p(1).y = LB.寸法2(LEnum.enm寸法2.esty1)
        ' Oblique dimensions take their texts from the precomputed estl1 and estl4 values rather
        ' than from the point spacing.
        sc = Format2(LB.寸法2(LEnum.enm寸法2.estl1), LB.fmt寸法)
        pg.MeasureO(p(0), p(1), 100, sc, 2 + 2)

        '寸法線↑↓
        p(0).x = LB.寸法2(LEnum.enm寸法2.estX0) - LB.寸法2(LEnum.enm寸法2.estw3)
        p(0).y = LB.寸法2(LEnum.enm寸法2.esty1)
        p(1).x = LB.寸法2(LEnum.enm寸法2.estX0)
        p(1).y = pointFromHMA

        sc = Format2(LB.寸法2(LEnum.enm寸法2.estl4), LB.fmt寸法2)
        pg.MeasureO(p(0), p(1), 100, sc, 2 + 2)

        p(0).x = LB.寸法2(LEnum.enm寸法2.estx3)
        p(0).y = pointToHBottom
        p(1).x = LB.寸法2(LEnum.enm寸法2.estX5)
        p(1).y = LB.寸法2(LEnum.enm寸法2.esty2)

        ' Dividing esth4 by cos(kape) converts a vertical extent into a length along the slope.
        ' For example, 1.0 / 0.894 ≈ 1.118.
        sc = Format2(LB.寸法2(LEnum.enm寸法2.esth4) / Math.Cos(kape), LB.fmt寸法)

        pg.MeasureO(p(0), p(1), 100, sc, 2 + 2)

        ' p(1) from the previous dimension becomes this one's start, so the two chain end to end.
        p(2).x = LB.寸法2(LEnum.enm寸法2.estX1)
        p(2).y = LB.寸法2(LEnum.enm寸法2.esty1)
        sc = Format2(LB.寸法2(LEnum.enm寸法2.estl7), LB.fmt寸法)
        pg.MeasureO(p(1), p(2), 100, sc, 2 + 2)


        '各部寸法
        p(0).x = 0 : p(0).y = pointFromH
        p(1).x = LB.寸法2(LEnum.enm寸法2.estx3) : p(1).y = pointFromH
        sc = Format2(LB.寸法2(LEnum.enm寸法2.estx3), LB.fmt寸法2)
        pg.MeasureW(p(0), p(1), -100, sc, 2 + 2)
        '寸法線続き
        p(2).x = LB.寸法2(LEnum.enm寸法2.estx4) : p(2).y = pointFromH
        sc = Format2(LB.寸法2(LEnum.enm寸法2.estx4) - LB.寸法2(LEnum.enm寸法2.estx3), LB.fmt寸法2)
        pg.MeasureW(p(1), p(2), -100, sc, 8)
        '寸法線続き
        p(3).x = p(2).x + LB.寸法2(LEnum.enm寸法2.estl7) : p(3).y = pointFromH
        sc = Format2(LB.寸法2(LEnum.enm寸法2.estl7), LB.fmt寸法2)
        pg.MeasureW(p(2), p(3), -100, sc, 2 + 2)
        '寸法線続き
        p(4).x = pointFromW : p(2).y = pointFromH
        ' This segment ends at the full depth, but its text is estl3 and does not come from the
        ' points.
        sc = Format2(LB.寸法2(LEnum.enm寸法2.estl3), LB.fmt寸法2)
        pg.MeasureW(p(3), p(4), -100, sc, 2 + 2)

        '''''''''''''''''''''''''''''''四角の部分

        '       ”①      部分
        p(0).xy(pointXp, LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)) : p(1).xy(LB.寸法2(LEnum.enm寸法2.estX1), LB.寸法2(LEnum.enm寸法2.esty1))
        Math01.CenterPoint(p, 2, p(9))
        pg.TextD(MaruNum(1), p(9), 0, 0, 50)
        '       ”②      部分
        p(0).xy(LB.寸法(LEnum.enm寸法.esz前壁水平距離), (LB.寸法(LEnum.enm寸法.esz全高さ) + LB.寸法2(LEnum.enm寸法2.esty1)) / 2)
        pg.TextD(MaruNum(2), p(0), 3, 0, 50)
        '       ”③       部分
        p(0).xy(pointXp, pointFromH) : p(1).xy(pointXp, pointToHBottom)
        p(2).xy(pointFromW, pointFromH) : p(3).xy(pointFromW, pointToHBottom)
        Math01.CenterPoint(p, 4, p(9))
        pg.TextD(MaruNum(3), p(9), 0, 0, 50)
        '       ”④      部分
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estX2), LB.寸法2(LEnum.enm寸法2.esty2))
        pg.TextD(MaruNum(4), p(0), 1, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚)) : p(1).xy(LB.寸法2(LEnum.enm寸法2.estX5), LB.寸法(LEnum.enm寸法.esz底版厚))
        p(2).xy(LB.寸法2(LEnum.enm寸法2.estX1), LB.寸法2(LEnum.enm寸法2.esty2))
        Math01.CenterPoint(p, 3, p(9))
        pg.TextD(MaruNum(5), p(9), 0, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estX5), LB.寸法(LEnum.enm寸法.esz底版厚)) : p(1).xy(pointFromW, LB.寸法2(LEnum.enm寸法2.esty2))
        Math01.CenterPoint(p, 2, p(9))
        pg.TextD(MaruNum(6), p(9), 0, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚)) : p(1).xy(LB.寸法2(LEnum.enm寸法2.estX2), LB.寸法2(LEnum.enm寸法2.esty2))
        Math01.CenterPoint(p, 2, p(9))
        pg.TextD(MaruNum(7), p(9), 0, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estX1), LB.寸法2(LEnum.enm寸法2.esty1))
        pg.TextD(MaruNum(8), p(0), 1, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚)) : p(1).xy(pointFromW, LB.寸法(LEnum.enm寸法.esz底版厚) + LB.寸法(LEnum.enm寸法.eszハンチ厚))
        Math01.CenterPoint(p, 2, p(9))
        pg.TextD(MaruNum(9), p(9), 0, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estx4), LB.寸法(LEnum.enm寸法.esz底版厚))
        pg.TextD(MaruNum(10), p(0), 1, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚))
        pg.TextD(MaruNum(11), p(0), 1, 0, 50)
        p(0).xy(LB.寸法2(LEnum.enm寸法2.estX11), LB.寸法(LEnum.enm寸法.esz底版厚) + LB.寸法(LEnum.enm寸法.eszハンチ厚))
        pg.TextD(MaruNum(12), p(0), 3, 0, 50)

        '②～④部分
        If LB.寸法(LEnum.enm寸法.esz前壁鉛直部高) > LB.寸法(LEnum.enm寸法.esz底版厚) Then
            ' Triangle under the sloping line, with its corners at x = 0 at the vertical-part
            ' height, x = 0 at base-slab height and estx3.
            p(0).xy(0, LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)) : p(1).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚))
            p(2).xy(0, LB.寸法(LEnum.enm寸法.esz底版厚))
            Math01.CenterPoint(p, 3, p(9))
            pg.TextD(MaruNum(13), p(9), 0, 0, 50)
            ' Upper edge at wall width thickness / cos(kape), matching the line drawn under the
            ' same condition above.
            p(0).xy(0, LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)) : p(1).xy(LB.寸法(LEnum.enm寸法.esz前壁厚) / Math.Cos(kape), LB.寸法(LEnum.enm寸法.esz前壁鉛直部高))
            p(2).xy(LB.寸法2(LEnum.enm寸法2.estx3), LB.寸法(LEnum.enm寸法.esz底版厚))
            Math01.CenterPoint(p, 3, p(9))
            pg.TextD(MaruNum(14), p(9), 0, 0, 50)

        End If

    End Sub


End Module
