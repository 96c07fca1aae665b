''' <summary>
''' Draws three annotated section figures onto a CPrnGraph, all built from the same outline
''' dimensions read from LB. Each sub first reads the geometry and up to three per-section values,
''' taking them from LB.comp検討扶壁 or from the Kjd arrays depending on LB.設計手法. It then draws the bar
''' path set in from the outline, the optional extra bar paths enabled by positive counts, and the
''' reference lines. Last comes one annotation group per section, up to LB.検討扶壁数. Values divided by
''' 100 on input are multiplied by 100 again for labels. The point array P is reused for every
''' drawing call, so each call sees only the points set just before it.
''' </summary>
Module mdlFigure52

    ''' <summary>
    ''' Draws a right triangle for each section, with its a value laid horizontally from the midline
    ''' ss1 and a second leg at angle θ. Each section also gets an alpha arc, an a label and a
    ''' dimension of length d along θ, measured from x1.
    ''' </summary>
    Public Sub EffectiveHigh(ByVal pg As CPrnGraph)
        ' Eleven points (indices 0 to 10) are allocated, and the largest drawing below uses six.
        ' Each call passes a point count, so leftover points from earlier calls are ignored.
        Dim P(10) As CPoint

        Dim i As Integer
        Dim s As String
        Dim v As Double

        Dim x1 As Double, x0 As Double, x2 As Double, x3 As Double, y2 As Double, y1 As Double
        Dim y3 As Double, y4 As Double, y5 As Double, y6 As Double, b As Double, hb As Double
        Dim h1 As Double, h2 As Double, h3 As Double, d1 As Double, d2 As Double, d3 As Double
        Dim θ As Double, α1 As Double
        Dim Index1 As Integer, Index2 As Integer

        ' Every slot must hold a CPoint before its fields are assigned; the bound uses P.Length,
        ' so it follows the array size.
        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next i

        ' x runs horizontally from 0 and y runs up from the base y1 = 0. x2 is the far edge of the
        ' esz前壁厚 band that starts at x1, and y3 is the top of the esz底版厚 layer.
        x0 = LB(LEnum.enm寸法.esz全奥行)
        x1 = LB(LEnum.enm寸法.eszフーチング長)
        x2 = x1 + LB(LEnum.enm寸法.esz前壁厚)
        x3 = LB(LEnum.enm寸法.esz扶壁頂長)
        y1 = 0.0#
        y2 = LB(LEnum.enm寸法.esz全高さ)
        y3 = y1 + LB(LEnum.enm寸法.esz底版厚)
        y5 = y1 + LB(LEnum.enm寸法.eszフーチング厚)
        y4 = y1 + LB(LEnum.enm寸法.eszフーチング厚) + LB(LEnum.enm寸法.eszフーチングハンチ)
        y6 = LB(LEnum.enm寸法.esz扶壁背高)
        ' θ, read next, is used in radians by Math.Tan/Cos/Sin. α1 is its complement, so the
        ' offsets on the x0 side can be written with the same pattern as those at the top.
        hb = LB(LEnum.enm寸法.eszハンチ厚)
        θ = LB(LEnum.enm寸法.eszC扶壁背角)
        α1 = Math.PI / 2 - θ

        ' A value of 0 takes section values from rows 0 to 2 of LB.comp検討扶壁; any other value takes
        ' them from the Kjd arrays, where the row is the section. All are divided by 100 into
        ' drawing units.
        If LB.設計手法 = 0 Then
            h1 = LB.comp検討扶壁(0, enm検討扶壁.ekc有効高1) / 100
            h2 = LB.comp検討扶壁(1, enm検討扶壁.ekc有効高1) / 100
            h3 = LB.comp検討扶壁(2, enm検討扶壁.ekc有効高1) / 100
            d1 = LB.comp検討扶壁(0, enm検討扶壁.ekc有効高) / 100
            d2 = LB.comp検討扶壁(1, enm検討扶壁.ekc有効高) / 100
            d3 = LB.comp検討扶壁(2, enm検討扶壁.ekc有効高) / 100
            ' Index1 becomes 1 if any of the three sections has a positive count in column 1, and
            ' stays 0 if none do. It is also used below as the index into LB.検討扶壁.
            Index1 = 0
            For i = 0 To 2
                If LB.扶壁鉄筋本数(i, 1) > 0 Then
                    Index1 = 1
                End If
            Next
            Index2 = 0
            For i = 0 To 2
                If LB.扶壁鉄筋本数(i, 2) > 0 Then
                    Index2 = 1
                End If
            Next
        Else
            h1 = Kjd.YkA(0, 0) / 100
            h2 = Kjd.YkA(1, 0) / 100
            h3 = Kjd.YkA(2, 0) / 100
            d1 = Kjd.dB(0, 0) / 100
            d2 = Kjd.dB(1, 0) / 100
            d3 = Kjd.dB(2, 0) / 100
            ' The same two flags are set here, from Kjd.Tpt2 and Kjd.Tpt3 instead of the bar-count
            ' columns.
            Index1 = 0
            For i = 0 To 2
                If Kjd.Tpt2(i) > 0 Then
                    Index1 = 1
                End If
            Next
            Index2 = 0
            For i = 0 To 2
                If Kjd.Tpt3(i) > 0 Then
                    Index2 = 1
                End If
            Next
        End If

        ' b is half the a value of the last section drawn, and every section's arc uses it as its
        ' radius. For example, 検討扶壁数 = 2 with h2 = 1.6 gives b = 0.8. Any count other than 2 or 3,
        ' zero included, uses h1.
        If LB.検討扶壁数 = 3 Then
            b = h3 / 2
        Else
            If LB.検討扶壁数 = 2 Then
                b = h2 / 2
            Else
                b = h1 / 2
            End If
        End If

        ' ss1 is the midline between x1 and x2. ss3 = 2·ss2 − ss0 and ss5 = 2·ss4 − ss0; for
        ' example, ss0 = 0.07 and ss2 = 0.12 give ss3 = 0.17.
        Dim ss1 As Double = (x1 + x2) / 2
        Dim ss0 As Double = LB.かぶり(6) / 100.0#
        Dim ss2 As Double = LB.かぶり(7) / 100.0#
        Dim ss3 As Double = ss2 - ss0 + ss2
        Dim ss4 As Double = LB.かぶり(9) / 100.0#
        Dim ss5 As Double = ss4 - ss0 + ss4
        ' The main path runs inside the outline at distance ss0: down from the top near x1, across
        ' the top, down the sloped face, down at x0 and back along the base. It stops 5·ss0 short
        ' at both open ends.
        P(0).x = x1 + ss0 : P(0).y = y2 - ss0 * 5 'ここまで通し筋で引く
        P(1).x = x1 + ss0 : P(1).y = y2 - ss0
        ' The sloped face is x = x2 + x3 + (y2 − y)·tanθ, which at height y2 − ss0 gives x2 + x3 +
        ' ss0·tanθ. Subtracting ss0/cosθ moves the point to the parallel line ss0 away, so this is
        ' the corner where the two offset lines meet.
        P(2).x = x2 + x3 + ss0 * Math.Tan(θ) - ss0 / Math.Cos(θ) : P(2).y = y2 - ss0
        ' This is the matching corner on the x0 side. The face meets x = x0 at height y3 + y6;
        ' stepping in by ss0 and subtracting ss0/cos α1 gives the offset line's height at x0 −
        ' ss0.
        P(3).x = x0 - ss0 : P(3).y = y3 + y6 + ss0 * Math.Tan(α1) - ss0 / Math.Cos(α1)
        P(4).x = x0 - ss0 : P(4).y = y1 + ss0
        P(5).x = x0 - ss0 * 5 : P(5).y = y1 + ss0 'ここまで通し筋で引く
        pg.PolylineD(P, 6, False, 0, 2)

        ' The second bar path, at offset ss3, starts where the main path's base ends and turns up
        ' at x0 − ss3. It then follows the sloped face and stops ss3 above y3 + LB.検討扶壁(Index1).
        ' Index1 is 1 inside this block, so element 1 is read.
        If Index1 = 1 Then
            P(0).x = x0 - ss0 * 5 : P(0).y = y1 + ss0  'ここまで

            P(1).x = x0 - ss3 : P(1).y = y1 + ss0
            P(2).x = x0 - ss3 : P(2).y = y3 + y6 + ss3 * Math.Tan(α1) - ss3 / Math.Cos(α1)

            ' This point lies on the face's ss3 offset line at height y3 + 検討扶壁(1) + ss3, using
            ' the same face formula as the main path.
            P(3).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index1) - ss3) * Math.Tan(θ) - ss3 / Math.Cos(θ) : P(3).y = y3 + LB.検討扶壁(Index1) + ss3
            pg.PolylineD(P, 4, False, 0, 2)

            ' A short segment on the ss4 offset line runs from the x0-side corner up to height y3
            ' + 検討扶壁(1). It passes 3 in the argument where the other paths pass 0.
            P(0).x = x0 - ss4 : P(0).y = y3 + y6 + ss4 * Math.Tan(α1) - ss4 / Math.Cos(α1)
            P(1).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index1)) * Math.Tan(θ) - ss4 / Math.Cos(θ) : P(1).y = y3 + LB.検討扶壁(Index1)
            'ここまで
            pg.PolylineD(P, 2, False, 3, 2)
        End If
        ' The third path, at offset ss5, is drawn when any section's column-2 count is positive.
        ' Index2 is 1 here, so this path also ends at element 1 of LB.検討扶壁.
        If Index2 > 0 Then
            P(0).x = x0 - ss0 * 5 : P(0).y = y1 + ss0 'ここまで
            P(1).x = x0 - ss5 : P(1).y = y1 + ss0
            P(2).x = x0 - ss5 : P(2).y = y3 + y6 + ss5 * Math.Tan(α1) - ss5 / Math.Cos(α1)
            P(3).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index2) - ss5) * Math.Tan(θ) - ss5 / Math.Cos(θ) : P(3).y = y3 + LB.検討扶壁(Index2) + ss5
            pg.PolylineD(P, 4, False, 0, 2)
        End If

        ' A vertical line is drawn at the midline over the full height, passing 1 as its first
        ' style argument where the other lines pass 0.
        P(0).x = ss1 : P(0).y = y2
        P(1).x = ss1 : P(1).y = y1
        pg.LineD(P(0), P(1), 1, 1)

        ' A vertical edge runs at x1 from the base up to y4, then a horizontal line runs at y3
        ' from x1 to x2 + hb.
        P(0).x = x1 : P(0).y = y4
        P(1).x = x1 : P(1).y = y1
        pg.LineD(P(0), P(1), 0, 1)

        P(0).x = x1 : P(0).y = y3
        P(1).x = x2 + hb : P(1).y = y3
        pg.LineD(P(0), P(1), 0, 1)

        ' In the section 1 triangle, P1 lies h1 to the right of the midline. P2 is the foot of the
        ' perpendicular from P1 onto the ray at angle θ, because projecting (h1, 0) onto (cosθ,
        ' sinθ) gives length h1·cosθ. For example, h1 = 2 and θ = π/6 put P2 1.5 right of and
        ' 0.866 above P0; the closed flag makes the three points a triangle.
        P(0).x = ss1 : P(0).y = y3
        P(1).x = ss1 + h1 : P(1).y = y3
        P(2).x = ss1 + h1 * Math.Cos(θ) * Math.Cos(θ) : P(2).y = y3 + h1 * Math.Cos(θ) * Math.Sin(θ)
        pg.PolylineD(P, 3, True, 0, 1)

        ' The two points sit at radius b, one on the horizontal and one on the θ ray, and are
        ' passed with empty text. CenterPoint then fills P(2), which places the alpha character
        ' U+03B1.
        P(0).x = ss1 + b : P(0).y = y3 : P(1).x = ss1 + b * Math.Cos(θ) : P(1).y = y3 + b * Math.Sin(θ)
        s = ""
        pg.MeasureO(P(0), P(1), 0, s, 0)
        Call CenterPoint(P, 2, P(2))
        s = ChrW(&H3B1)
        pg.TextD(s, P(2), 2, 0, 70, False, 0)

        ' The label goes at the triangle's start, in input units. For example, h1 = 0.455 becomes
        ' 45.5 and the label " (a1=45.5)".
        P(0).x = ss1 : P(0).y = y3
        v = h1 * 100#
        s = Format2(v, "###0.0")
        s = " (a1=" & Trim(s) & ")"
        pg.TextD(s, P(0), 3, 0, 70, False, 0)

        Dim rd_x3 As Double
        Dim txt_x3 As String
        ' The θ ray is extended back to x1. Since ss1 − x1 is half of esz前壁厚, dropping tanθ times
        ' that half keeps the line at angle θ; for example, a width of 0.6 with θ = π/6 drops the
        ' start 0.3·0.577 ≈ 0.173 below y3.
        P(0).x = ss1 : P(0).y = y3
        P(1).x = x1 : P(1).y = y3 - Math.Tan(θ) * LB(LEnum.enm寸法.esz前壁厚) * 0.5
        pg.LineD(P(0), P(1), 0, 1)

        ' d1 is measured along θ from the extended ray's start at x1, with offset 50 and last
        ' argument 4. It is labelled "d1=" followed by the value times 100.
        P(0).x = x1 : P(0).y = y3 - Math.Tan(θ) * LB(LEnum.enm寸法.esz前壁厚) * 0.5
        rd_x3 = d1
        P(1).x = x1 + rd_x3 * Math.Cos(θ) : P(1).y = P(0).y + rd_x3 * Math.Sin(θ)
        txt_x3 = Format2(rd_x3 * 100.0#, "###0.0")
        txt_x3 = "d1=" & txt_x3
        pg.MeasureO(P(0), P(1), 50, txt_x3, 4)

        ' Sections 2 and 3 repeat section 1 using h2/d2 and h3/d3, raised by LB.検討扶壁(0) and
        ' LB.検討扶壁(1). Section 2 is drawn when the count is at least 2, and section 3 only when the
        ' count is exactly 3.
        If LB.検討扶壁数 >= 2 Then
            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(0)
            P(1).x = ss1 + h2 : P(1).y = y3 + LB.検討扶壁(0)
            P(2).x = ss1 + h2 * Math.Cos(θ) * Math.Cos(θ) : P(2).y = y3 + h2 * Math.Cos(θ) * Math.Sin(θ) + LB.検討扶壁(0)
            pg.PolylineD(P, 3, True, 0, 1)

            P(0).x = ss1 + b : P(0).y = y3 + LB.検討扶壁(0)
            P(1).x = ss1 + b * Math.Cos(θ) : P(1).y = y3 + b * Math.Sin(θ) + LB.検討扶壁(0)
            s = ""
            pg.MeasureO(P(0), P(1), 0, s, 0)
            Call CenterPoint(P, 2, P(2))
            s = ChrW(&H3B1)
            pg.TextD(s, P(2), 2, 0, 70, False, 0)

            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(0)
            v = h2 * 100
            s = Format2(v, "###0.0")
            s = " (a2=" & Trim(s) & ")"
            pg.TextD(s, P(0), 3, 0, 70, False, 0)

            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(0)
            P(1).x = x1 : P(1).y = y3 + LB.検討扶壁(0) - Math.Tan(θ) * LB(LEnum.enm寸法.esz前壁厚) * 0.5
            pg.LineD(P(0), P(1), 0, 1)

            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(0) - Math.Tan(θ) * LB(LEnum.enm寸法.esz前壁厚) * 0.5
            rd_x3 = d2
            P(1).x = x1 + rd_x3 * Math.Cos(θ) : P(1).y = P(0).y + rd_x3 * Math.Sin(θ)
            txt_x3 = Format2(rd_x3 * 100.0#, "###0.0")
            txt_x3 = "d2=" & txt_x3
            pg.MeasureO(P(0), P(1), 50, txt_x3, 4)
        End If

        If LB.検討扶壁数 = 3 Then
            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(1)
            P(1).x = ss1 + h3 : P(1).y = y3 + LB.検討扶壁(1)
            P(2).y = y3 + h3 * Math.Cos(θ) * Math.Sin(θ) + LB.検討扶壁(1)
            P(2).x = ss1 + h3 * Math.Cos(θ) * Math.Cos(θ)
            pg.PolylineD(P, 3, True, 0, 1)

            P(0).x = ss1 + b : P(0).y = y3 + LB.検討扶壁(1)
            P(1).x = ss1 + b * Math.Cos(θ) : P(1).y = y3 + b * Math.Sin(θ) + LB.検討扶壁(1)
            s = ""
            pg.MeasureO(P(0), P(1), 0, s, 0)
            Call CenterPoint(P, 2, P(2))
            s = ChrW(&H3B1)
            pg.TextD(s, P(2), 2, 0, 70, False, 0)

            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(1)
            v = h3 * 100#
            s = Format2(v, "###0.0")
            s = " (a3=" & Trim(s) & ")"
            pg.TextD(s, P(0), 3, 0, 70, False, 0)

            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(1)
            P(1).x = x1 : P(1).y = y3 + LB.検討扶壁(1) - Math.Tan(θ) * LB(LEnum.enm寸法.esz前壁厚) * 0.5
            pg.LineD(P(0), P(1), 0, 1)

            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(1) - Math.Tan(θ) * LB(LEnum.enm寸法.esz前壁厚) * 0.5
            rd_x3 = d3
            P(1).x = x1 + rd_x3 * Math.Cos(θ) : P(1).y = P(0).y + rd_x3 * Math.Sin(θ)
            txt_x3 = Format2(rd_x3 * 100.0#, "###0.0")
            txt_x3 = "d3=" & txt_x3
            pg.MeasureO(P(0), P(1), 50, txt_x3, 4)
        End If
    End Sub

    ''' <summary>
    ''' Draws the same outline and bar paths as EffectiveHigh. Each section value is shown as a
    ''' plain horizontal length from x1, labelled h1, h2 or h3.
    ''' </summary>
    Public Sub EffectiveHigh2(ByVal pg As CPrnGraph)
        Dim P(10) As CPoint

        Dim i As Integer
        Dim s As String
        Dim v As Double

        Dim x1 As Double, x0 As Double, x2 As Double, x3 As Double, y2 As Double, y1 As Double
        Dim y3 As Double, y4 As Double, y5 As Double, y6 As Double, b As Double, h As Double
        Dim α As Double, ss As Double, hb As Double
        Dim θ As Double, α1 As Double
        Dim Index1 As Integer, Index2 As Integer

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next i

        x0 = LB(LEnum.enm寸法.esz全奥行)
        x1 = LB(LEnum.enm寸法.eszフーチング長)
        x2 = x1 + LB(LEnum.enm寸法.esz前壁厚)
        x3 = LB(LEnum.enm寸法.esz扶壁頂長)
        y1 = 0.0#
        y2 = LB(LEnum.enm寸法.esz全高さ)
        y3 = y1 + LB(LEnum.enm寸法.esz底版厚)
        y5 = y1 + LB(LEnum.enm寸法.eszフーチング厚)
        y4 = y1 + LB(LEnum.enm寸法.eszフーチング厚) + LB(LEnum.enm寸法.eszフーチングハンチ)
        y6 = LB(LEnum.enm寸法.esz扶壁背高)
        hb = LB(LEnum.enm寸法.eszハンチ厚)
        θ = LB(LEnum.enm寸法.eszC扶壁背角)
        α1 = Math.PI / 2 - θ

        ' Here h, α and ss are the values for sections 1, 2 and 3, read from the ekc版厚 entries or
        ' from Kjd.h. Despite their names, they are not an angle or a cover.
        If LB.設計手法 = 0 Then
            h = LB.comp検討扶壁(0, enm検討扶壁.ekc版厚) / 100
            α = LB.comp検討扶壁(1, enm検討扶壁.ekc版厚) / 100
            ss = LB.comp検討扶壁(2, enm検討扶壁.ekc版厚) / 100
            Index1 = 0
            For i = 0 To 2
                If LB.扶壁鉄筋本数(i, 1) > 0 Then
                    Index1 = 1
                End If
            Next
            Index2 = 0
            For i = 0 To 2
                If LB.扶壁鉄筋本数(i, 2) > 0 Then
                    Index2 = 1
                End If
            Next
        Else
            h = Kjd.h(0, 0) / 100
            α = Kjd.h(1, 0) / 100
            ss = Kjd.h(2, 0) / 100
            Index1 = 0
            For i = 0 To 2
                If Kjd.Tpt2(i) > 0 Then
                    Index1 = 1
                End If
            Next
            Index2 = 0
            For i = 0 To 2
                If Kjd.Tpt3(i) > 0 Then
                    Index2 = 1
                End If
            Next
        End If

        If LB.検討扶壁数 = 3 Then
            b = ss / 2
        Else
            If LB.検討扶壁数 = 2 Then
                b = α / 2
            Else
                b = h / 2
            End If
        End If


        ' The cover offsets are derived as in EffectiveHigh: ss3 = 2·ss2 − ss0 and ss5 = 2·ss4 −
        ' ss0.
        Dim ss1 As Double = (x1 + x2) / 2
        Dim ss0 As Double = LB.かぶり(6) / 100.0#
        Dim ss2 As Double = LB.かぶり(7) / 100.0#
        Dim ss3 As Double = ss2 - ss0 + ss2
        Dim ss4 As Double = LB.かぶり(9) / 100.0#
        Dim ss5 As Double = ss4 - ss0 + ss4
        P(0).x = x1 + ss0 : P(0).y = y2 - ss0 * 5   'ここまで通し筋で引く
        P(1).x = x1 + ss0 : P(1).y = y2 - ss0
        P(2).x = x2 + x3 + ss0 * Math.Tan(θ) - ss0 / Math.Cos(θ) : P(2).y = y2 - ss0
        P(3).x = x0 - ss0 : P(3).y = y3 + y6 + ss0 * Math.Tan(α1) - ss0 / Math.Cos(α1)
        P(4).x = x0 - ss0 : P(4).y = y1 + ss0
        P(5).x = x0 - ss0 * 5 : P(5).y = y1 + ss0 'ここまで通し筋で引く
        pg.PolylineD(P, 6, False, 0, 2)

        If Index1 = 1 Then
            P(0).x = x0 - ss0 * 5 : P(0).y = y1 + ss0   'ここまで

            P(1).x = x0 - ss3 : P(1).y = y1 + ss0
            P(2).x = x0 - ss3 : P(2).y = y3 + y6 + ss3 * Math.Tan(α1) - ss3 / Math.Cos(α1)

            P(3).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index1) - ss3) * Math.Tan(θ) - ss3 / Math.Cos(θ) : P(3).y = y3 + LB.検討扶壁(Index1) + ss3
            pg.PolylineD(P, 4, False, 0, 2)

            P(0).x = x0 - ss4 : P(0).y = y3 + y6 + ss4 * Math.Tan(α1) - ss4 / Math.Cos(α1)
            P(1).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index1)) * Math.Tan(θ) - ss4 / Math.Cos(θ) : P(1).y = y3 + LB.検討扶壁(Index1)
            'ここまで
            pg.PolylineD(P, 2, False, 3, 2)
        End If
        If Index2 = 1 Then
            ' Unlike the other two figures, this path starts 10·ss0 from x0 instead of 5·ss0. The
            ' test Index2 = 1 matches > 0, because the flag loops only ever set 0 or 1.
            P(0).x = x0 - ss0 * 10 : P(0).y = y1 + ss0   'ここまで
            P(1).x = x0 - ss5 : P(1).y = y1 + ss0
            P(2).x = x0 - ss5 : P(2).y = y3 + y6 + ss5 * Math.Tan(α1) - ss5 / Math.Cos(α1)
            P(3).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index2) - ss5) * Math.Tan(θ) - ss5 / Math.Cos(θ) : P(3).y = y3 + LB.検討扶壁(Index2) + ss5
            pg.PolylineD(P, 4, False, 0, 2)
        End If

        P(0).x = ss1 : P(0).y = y2
        P(1).x = ss1 : P(1).y = y1
        pg.LineD(P(0), P(1), 1, 1)

        P(0).x = x1 : P(0).y = y4
        P(1).x = x1 : P(1).y = y1
        pg.LineD(P(0), P(1), 0, 1)

        P(0).x = x1 : P(0).y = y3
        P(1).x = x2 + hb : P(1).y = y3
        pg.LineD(P(0), P(1), 0, 1)

        ' A two-point closed polyline of length h runs along y3 from x1, and its label sits at the
        ' midline. For example, h = 0.8 is labelled " (h1=80.0)".
        P(0).x = x1 : P(0).y = y3
        P(1).x = x1 + h : P(1).y = y3
        pg.PolylineD(P, 2, True, 0, 1)

        P(0).x = ss1 : P(0).y = y3
        v = h * 100.0#
        s = Format2(v, "###0.0")
        s = Trim(s)
        s = " (h1=" & s & ")"
        pg.TextD(s, P(0), 3, 0#, 70, False, 0)
        ' The section 2 and 3 lengths are drawn at y3 + 検討扶壁(0) and y3 + 検討扶壁(1), under the same
        ' count rules as EffectiveHigh.
        If LB.検討扶壁数 >= 2 Then
            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(0)
            P(1).x = x1 + α : P(1).y = y3 + LB.検討扶壁(0)
            pg.PolylineD(P, 2, True, 0, 1)

            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(0)
            v = α * 100.0#
            s = Format2(v, "###0.0")
            s = Trim(s)
            s = " (h2=" & s & ")"
            pg.TextD(s, P(0), 3, 0#, 70, False, 0)
        End If

        If LB.検討扶壁数 = 3 Then
            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(1)
            P(1).x = x1 + ss : P(1).y = y3 + LB.検討扶壁(1)
            pg.PolylineD(P, 2, True, 0, 1)

            P(0).x = ss1 : P(0).y = y3 + LB.検討扶壁(1)
            v = ss * 100.0#
            s = Format2(v, "###0.0")
            s = Trim(s)
            s = " (h3=" & s & ")"
            pg.TextD(s, P(0), 3, 0#, 70, False, 0)
        End If

    End Sub

    ''' <summary>
    ''' Works like EffectiveHigh, but each triangle starts at x1, and the labels have no a prefix.
    ''' The dimension along θ shows the e value, labelled d1 to d3. When SW_Fk_d is 0, a second
    ''' dimension of length d runs back from the end of the first.
    ''' </summary>
    Public Sub EffectiveHigh3(ByVal pg As CPrnGraph)
        Dim P(10) As CPoint

        Dim i As Integer
        Dim s As String
        Dim v As Double

        Dim x1 As Double, x0 As Double, x2 As Double, x3 As Double, y2 As Double, y1 As Double
        Dim y3 As Double, y4 As Double, y5 As Double, y6 As Double, b As Double, hb As Double
        Dim h1 As Double, h2 As Double, h3 As Double, d1 As Double, d2 As Double, d3 As Double
        Dim e1 As Double, e2 As Double, e3 As Double
        Dim θ As Double, α1 As Double
        Dim Index1 As Integer, Index2 As Integer

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next i

        x0 = LB(LEnum.enm寸法.esz全奥行)
        x1 = LB(LEnum.enm寸法.eszフーチング長)
        x2 = x1 + LB(LEnum.enm寸法.esz前壁厚)
        x3 = LB(LEnum.enm寸法.esz扶壁頂長)
        y1 = 0.0#
        y2 = LB(LEnum.enm寸法.esz全高さ)
        y3 = y1 + LB(LEnum.enm寸法.esz底版厚)
        y5 = y1 + LB(LEnum.enm寸法.eszフーチング厚)
        y4 = y1 + LB(LEnum.enm寸法.eszフーチング厚) + LB(LEnum.enm寸法.eszフーチングハンチ)
        y6 = LB(LEnum.enm寸法.esz扶壁背高)
        hb = LB(LEnum.enm寸法.eszハンチ厚)
        θ = LB(LEnum.enm寸法.eszC扶壁背角)
        α1 = Math.PI / 2 - θ

        ' This sub also reads e values, from ekc有効高4 or from Kjd.YkC.
        If LB.設計手法 = 0 Then
            h1 = LB.comp検討扶壁(0, enm検討扶壁.ekc有効高1) / 100
            h2 = LB.comp検討扶壁(1, enm検討扶壁.ekc有効高1) / 100
            h3 = LB.comp検討扶壁(2, enm検討扶壁.ekc有効高1) / 100
            d1 = LB.comp検討扶壁(0, enm検討扶壁.ekc有効高) / 100
            d2 = LB.comp検討扶壁(1, enm検討扶壁.ekc有効高) / 100
            d3 = LB.comp検討扶壁(2, enm検討扶壁.ekc有効高) / 100
            e1 = LB.comp検討扶壁(0, enm検討扶壁.ekc有効高4) / 100
            e2 = LB.comp検討扶壁(1, enm検討扶壁.ekc有効高4) / 100
            e3 = LB.comp検討扶壁(2, enm検討扶壁.ekc有効高4) / 100
            Index1 = 0
            For i = 0 To 2
                If LB.扶壁鉄筋本数(i, 1) > 0 Then
                    Index1 = 1
                End If
            Next
            Index2 = 0
            For i = 0 To 2
                If LB.扶壁鉄筋本数(i, 2) > 0 Then
                    Index2 = 1
                End If
            Next
        Else
            h1 = Kjd.YkA(0, 0) / 100
            h2 = Kjd.YkA(1, 0) / 100
            h3 = Kjd.YkA(2, 0) / 100
            d1 = Kjd.dB(0, 0) / 100
            d2 = Kjd.dB(1, 0) / 100
            d3 = Kjd.dB(2, 0) / 100
            e1 = Kjd.YkC(0, 0) / 100
            e2 = Kjd.YkC(1, 0) / 100
            e3 = Kjd.YkC(2, 0) / 100
            Index1 = 0
            For i = 0 To 2
                If Kjd.Tpt2(i) > 0 Then
                    Index1 = 1
                End If
            Next
            Index2 = 0
            For i = 0 To 2
                If Kjd.Tpt3(i) > 0 Then
                    Index2 = 1
                End If
            Next
        End If

        If LB.検討扶壁数 = 3 Then
            b = h3 / 2
        Else
            If LB.検討扶壁数 = 2 Then
                b = h2 / 2
            Else
                b = h1 / 2
            End If
        End If

        ' The cover names shift in this sub: ss1 is かぶり(7), ss2 = 2·ss1 − ss0, ss3 is かぶり(9) and
        ' ss4 = 2·ss3 − ss0. The bar paths they produce are the same.
        Dim ss0 As Double
        ss0 = LB.かぶり(6) / 100.0#
        Dim ss1 As Double = LB.かぶり(7) / 100.0#
        Dim ss2 As Double = ss1 - ss0 + ss1
        Dim ss3 As Double = LB.かぶり(9) / 100.0#
        Dim ss4 As Double = ss3 - ss0 + ss3

        P(0).x = x1 + ss0 : P(0).y = y2 - ss0 * 5 'ここまで通し筋で引く
        P(1).x = x1 + ss0 : P(1).y = y2 - ss0
        P(2).x = x2 + x3 + ss0 * Math.Tan(θ) - ss0 / Math.Cos(θ) : P(2).y = y2 - ss0
        P(3).x = x0 - ss0 : P(3).y = y3 + y6 + ss0 * Math.Tan(α1) - ss0 / Math.Cos(α1)
        P(4).x = x0 - ss0 : P(4).y = y1 + ss0
        P(5).x = x0 - ss0 * 5 : P(5).y = y1 + ss0
        pg.PolylineD(P, 6, False, 0, 2)

        If Index1 = 1 Then
            P(0).x = x0 - ss0 * 5 : P(0).y = y1 + ss0 'ここまで

            P(1).x = x0 - ss2 : P(1).y = y1 + ss0
            P(2).x = x0 - ss2 : P(2).y = y3 + y6 + ss2 * Math.Tan(α1) - ss2 / Math.Cos(α1)
            P(3).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index1) - ss2) * Math.Tan(θ) - ss2 / Math.Cos(θ) : P(3).y = y3 + LB.検討扶壁(Index1) + ss2
            pg.PolylineD(P, 4, False, 0, 2)

            P(0).x = x0 - ss3 : P(0).y = y3 + y6 + ss3 * Math.Tan(α1) - ss3 / Math.Cos(α1)
            P(1).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index1)) * Math.Tan(θ) - ss3 / Math.Cos(θ) : P(1).y = y3 + LB.検討扶壁(Index1)
            'ここまで
            pg.PolylineD(P, 2, False, 3, 2)
        End If
        If Index2 > 0 Then
            P(0).x = x0 - ss0 * 5 : P(0).y = y1 + ss0 'ここまで
            P(1).x = x0 - ss4 : P(1).y = y1 + ss0
            P(2).x = x0 - ss4 : P(2).y = y3 + y6 + ss4 * Math.Tan(α1) - ss4 / Math.Cos(α1)
            P(3).x = x2 + x3 + (y2 - y3 - LB.検討扶壁(Index2) - ss4) * Math.Tan(θ) - ss4 / Math.Cos(θ) : P(3).y = y3 + LB.検討扶壁(Index2) + ss4
            pg.PolylineD(P, 4, False, 0, 2)
        End If


        ' The midline is computed inline, because ss1 holds a cover here.
        P(0).x = (x1 + x2) / 2 : P(0).y = y2
        P(1).x = (x1 + x2) / 2 : P(1).y = y1
        pg.LineD(P(0), P(1), 1, 1)

        ' This vertical at x1 stops at y3 rather than at the base.
        P(0).x = x1 : P(0).y = y4
        P(1).x = x1 : P(1).y = y3
        pg.LineD(P(0), P(1), 0, 1)

        P(0).x = x1 : P(0).y = y3
        P(1).x = x2 + hb : P(1).y = y3
        pg.LineD(P(0), P(1), 0, 1)

        ' The triangle and arc start at x1, so the arc centre is at the front edge rather than the
        ' midline.
        P(0).x = x1 : P(0).y = y3
        P(1).x = x1 + h1 : P(1).y = y3
        P(2).y = y3 + h1 * Math.Cos(θ) * Math.Sin(θ)
        P(2).x = x1 + h1 * Math.Cos(θ) * Math.Cos(θ)
        pg.PolylineD(P, 3, True, 0, 1)

        P(0).x = x1 + b : P(0).y = y3
        P(1).x = x1 + b * Math.Cos(θ) : P(1).y = y3 + b * Math.Sin(θ)
        s = ""
        pg.MeasureO(P(0), P(1), 0, s, 0)
        Call CenterPoint(P, 2, P(2))
        s = ChrW(&H3B1)
        pg.TextD(s, P(2), 2, 0, 70, False, 0)

        P(0).x = x1 : P(0).y = y3
        v = h1 * 100
        s = Format2(v, "###0.0")
        s = " (" & Trim(s) & ")"
        pg.TextD(s, P(0), 3, 0, 70, False, 0)

        Dim rd_x1 As Double, txt_x1 As String

        ' The e1 dimension runs from (x1, y3) along θ. When SW_Fk_d is 0 it gets offset 120,
        ' leaving room for the second dimension at offset 30; otherwise it alone is drawn, at
        ' offset 30.
        P(0).x = x1 : P(0).y = y3
        rd_x1 = e1
        P(1).x = x1 + rd_x1 * Math.Cos(θ) : P(1).y = P(0).y + rd_x1 * Math.Sin(θ)
        txt_x1 = Format2(rd_x1 * 100.0#, "###0.0")
        txt_x1 = "d1=" & txt_x1
        If SW_Fk_d = 0 Then
            pg.MeasureO(P(0), P(1), 120, txt_x1, 4)
        Else
            pg.MeasureO(P(0), P(1), 30, txt_x1, 4)
        End If
        ' The second dimension starts at e1's end and runs back by d1. For example, e1 = 0.6 and
        ' d1 = 0.5 cover 0.6 down to 0.1 along the ray, labelled "d=50.0".
        If SW_Fk_d = 0 Then
            P(0).x = P(1).x : P(0).y = P(1).y
            rd_x1 = d1
            P(1).x = P(0).x - rd_x1 * Math.Cos(θ) : P(1).y = P(0).y - rd_x1 * Math.Sin(θ)
            txt_x1 = Format2(rd_x1 * 100.0#, "###0.0")
            txt_x1 = "d=" & txt_x1
            pg.MeasureO(P(0), P(1), 30, txt_x1, 4)
        End If
        ' Section 2 repeats the section 1 steps with h2, e2 and d2, raised by LB.検討扶壁(0).
        If LB.検討扶壁数 >= 2 Then
            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(0)
            P(1).x = x1 + h2 : P(1).y = y3 + LB.検討扶壁(0)
            P(2).y = y3 + h2 * Math.Cos(θ) * Math.Sin(θ) + LB.検討扶壁(0)
            P(2).x = x1 + h2 * Math.Cos(θ) * Math.Cos(θ)
            pg.PolylineD(P, 3, True, 0, 1)

            P(0).x = x1 + b : P(0).y = y3 + LB.検討扶壁(0)
            P(1).x = x1 + b * Math.Cos(θ) : P(1).y = y3 + b * Math.Sin(θ) + LB.検討扶壁(0)
            s = ""
            pg.MeasureO(P(0), P(1), 0, s, 0)
            Call CenterPoint(P, 2, P(2))
            s = ChrW(&H3B1)
            pg.TextD(s, P(2), 2, 0, 70, False, 0)

            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(0)
            v = h2 * 100
            s = Format2(v, "###0.0")
            s = " (" & Trim(s) & ")"
            pg.TextD(s, P(0), 3, 0, 70, False, 0)

            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(0)
            rd_x1 = e2
            P(1).x = x1 + rd_x1 * Math.Cos(θ) : P(1).y = P(0).y + rd_x1 * Math.Sin(θ)
            txt_x1 = Format2(rd_x1 * 100.0#, "###0.0")
            txt_x1 = "d2=" & txt_x1
            If SW_Fk_d = 0 Then
                pg.MeasureO(P(0), P(1), 120, txt_x1, 4)
            Else
                pg.MeasureO(P(0), P(1), 30, txt_x1, 4)
            End If
            If SW_Fk_d = 0 Then
                P(0).x = P(1).x : P(0).y = P(1).y
                rd_x1 = d2
                P(1).x = P(0).x - rd_x1 * Math.Cos(θ) : P(1).y = P(0).y - rd_x1 * Math.Sin(θ)
                txt_x1 = Format2(rd_x1 * 100.0#, "###0.0")
                txt_x1 = "d=" & txt_x1
                pg.MeasureO(P(0), P(1), 30, txt_x1, 4)
            End If
        End If

        ' Section 3 uses h3, e3 and d3 at y3 + LB.検討扶壁(1), and is drawn only when the count is
        ' exactly 3.
        If LB.検討扶壁数 = 3 Then
            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(1)
            P(1).x = x1 + h3 : P(1).y = y3 + LB.検討扶壁(1)
            P(2).y = y3 + h3 * Math.Cos(θ) * Math.Sin(θ) + LB.検討扶壁(1)
            P(2).x = x1 + h3 * Math.Cos(θ) * Math.Cos(θ)
            pg.PolylineD(P, 3, True, 0, 1)

            P(0).x = x1 + b : P(0).y = y3 + LB.検討扶壁(1)
            P(1).x = x1 + b * Math.Cos(θ) : P(1).y = y3 + b * Math.Sin(θ) + LB.検討扶壁(1)
            s = ""
            pg.MeasureO(P(0), P(1), 0, s, 0)
            Call CenterPoint(P, 2, P(2))
            s = ChrW(&H3B1)
            pg.TextD(s, P(2), 2, 0, 70, False, 0)

            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(1)
            v = h3 * 100
            s = Format2(v, "###0.0")
            s = " (" & Trim(s) & ")"
            pg.TextD(s, P(0), 3, 0, 70, False, 0)

            P(0).x = x1 : P(0).y = y3 + LB.検討扶壁(1)
            rd_x1 = e3
            P(1).x = x1 + rd_x1 * Math.Cos(θ) : P(1).y = P(0).y + rd_x1 * Math.Sin(θ)
            txt_x1 = Format2(rd_x1 * 100.0#, "###0.0")
            txt_x1 = "d3=" & txt_x1
            If SW_Fk_d = 0 Then
                pg.MeasureO(P(0), P(1), 120, txt_x1, 4)
            Else
                pg.MeasureO(P(0), P(1), 30, txt_x1, 4)
            End If
            If SW_Fk_d = 0 Then
                P(0).x = P(1).x : P(0).y = P(1).y
                rd_x1 = d3
                P(1).x = P(0).x - rd_x1 * Math.Cos(θ) : P(1).y = P(0).y - rd_x1 * Math.Sin(θ)
                txt_x1 = Format2(rd_x1 * 100.0#, "###0.0")
                txt_x1 = "d=" & txt_x1
                pg.MeasureO(P(0), P(1), 30, txt_x1, 4)
            End If
        End If
    End Sub

End Module
