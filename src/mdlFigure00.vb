' Draws height annotations on a CPrnGraph: level lines with numeric labels, the tide level, and a
' load block with arrow marks. Each level routine builds a model point at PosX and converts it
' with pg.GraphPoint into P(1). It then draws a leader line of length ll, four font sizes, on the
' side given by PosType and spaced offsetX + 50 from the point. Model y values are heights above
' LB.据付高(), so labels add that back and the tide level subtracts it.
Imports WLB_SI4.MdlString01

Module mdlFigure00

    Public Function 標高Draw(pg As CPrnGraph, PosX As Double, PosType As enm位置, ByRef offsetX As Integer) As Integer
        Dim w As Integer
        Dim str As String
        Dim ll As Integer
        ll = pg.FontSize * 4

        Dim P(4) As CPoint
        For w = 0 To P.Length - 1
            P(w) = New CPoint
        Next

        P(0).x = PosX : P(0).y = 0 : pg.GraphPoint(P(0), P(1))

        '---右へ検討位置をオフセットして測点を出力
        If PosType = enm位置.eps右 Then
            ' For eps右 the line ends offsetX + 50 to the left of the point; otherwise it starts
            ' that far to the right. With FontSize 10, offsetX 0 and point x 500, right gives 410
            ' to 450 and left gives 550 to 590.
            P(2).x = P(1).x - offsetX - 50 - ll : P(3).x = P(1).x - offsetX - 50
        Else
            P(2).x = P(1).x + offsetX + 50 : P(3).x = P(1).x + offsetX + 50 + ll
        End If
        P(2).y = P(1).y
        P(3).y = P(1).y
        pg.LineG(P(2), P(3))

        '標高
        str = Format2(LB.据付高(), LB.fmt標高)
        ' The first level is y = 0, the base itself, so it is labelled with LB.据付高() alone.
        pg.TextG(str, P(2), 1)

        ' Reusing the x values of P(2) and P(3) keeps the top line aligned with the first. Its
        ' label adds 全高さ to the base height.
        P(0).y = LB.寸法(enm寸法.esz全高さ)
        pg.GraphPoint(P(0), P(1))
        P(2).y = P(1).y : P(3).y = P(1).y
        pg.LineG(P(2), P(3))
        str = Format2(LB.据付高() + LB.寸法(enm寸法.esz全高さ), LB.fmt標高)
        ' The function ends without Return, so it yields 0.
        pg.TextG(str, P(2), 1)

    End Function

    Public Function 潮位Draw(pg As CPrnGraph, PosX As Double, PosType As enm位置, ByRef offsetX As Integer) As Integer
        Dim w As Integer
        Dim str As String
        Dim ll As Integer    '潮位文字からオフセット
        ll = pg.FontSize * 4
        Dim P(4) As CPoint
        For w = 0 To P.Length - 1
            P(w) = New CPoint
        Next

        P(0).x = PosX : P(0).y = 0 : pg.GraphPoint(P(0), P(1))

        If PosType = enm位置.eps右 Then
            P(2).x = P(1).x - offsetX - 50 - ll : P(3).x = P(1).x - offsetX - 50
        Else
            P(2).x = P(1).x + offsetX + 50 : P(3).x = P(1).x + offsetX + 50 + ll
        End If
        '---潮位-----------------------------------------
        P(0).y = LB.潮位(2) - LB.据付高()
        pg.GraphPoint(P(0), P(1))
        ' The start moves 1.5 font sizes further out, so the tide line is longer than the level
        ' lines. The label is then written at that start, prefixed with RWL.
        P(2).x = P(2).x - pg.FontSize * 1.5
        P(2).y = P(1).y : P(3).y = P(1).y
        pg.LineG(P(2), P(3))
        str = "RWL" & Format2(LB.潮位(2), LB.fmt潮位)
        pg.TextG(str, P(2), 1, 0, , True)
        ' Surface receives a point half a font size beyond the start of the label.
        P(2).x = P(2).x - pg.FontSize / 2
        '&&&& 25/1/27 Point間の距離とサイズを合わせた
        Call Surface(pg.GetFileNo, P(2))
        Return 0
    End Function

    Public Function 検討位置前Draw(pg As CPrnGraph, PosX As Double, PosType As enm位置, ByRef offsetX As Integer) As Integer
        Dim w As Integer, i As Integer
        Dim str As String
        Dim ll As Integer
        ll = pg.FontSize * 4

        Dim P(4) As CPoint
        For w = 0 To P.Length - 1
            P(w) = New CPoint
        Next

        P(0).x = PosX : P(0).y = 0 : pg.GraphPoint(P(0), P(1))

        If PosType = enm位置.eps右 Then
            P(2).x = P(1).x - offsetX - 50 - ll : P(3).x = P(1).x - offsetX - 50
        Else
            P(2).x = P(1).x + offsetX + 50 : P(3).x = P(1).x + offsetX + 50 + ll
        End If

        '----3/10 潮位とX座標を合わせた
        '----基準点記述 2/8
        For i = 0 To 3
            ' Each of the four 検討前壁 values is measured above the slab thickness 底版厚. The label
            ' adds 据付高 to give an absolute level.
            P(0).y = LB.寸法(enm寸法.esz底版厚) + LB.検討前壁(i)
            pg.GraphPoint(P(0), P(1))
            P(2).y = P(1).y : P(3).y = P(1).y
            pg.LineG(P(2), P(3))
            '------　2012.05.22  GL変更
            str = Format2(LB.検討前壁(i) + LB.据付高() + LB.寸法(enm寸法.esz底版厚), LB.fmt標高)    'Upd 2012/05/22
            '---------------------------------------------------
            pg.TextG(str, P(2), 1)
        Next

        ' Unlike 標高Draw and 潮位Draw, which yield 0, this returns 4.5 font sizes: 45 for FontSize
        ' 10.
        Return CInt(pg.FontSize * 4.5)

    End Function

    Public Function 上載荷重Draw(pg As CPrnGraph, P1 As CPoint, P2 As CPoint) As Object
        Dim i As Integer

        Dim P(10) As CPoint
        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next

        ' P(0) and P(1) are the graph positions of P1 and P2. P(2) and P(3) take them shifted 100
        ' in y, giving the four corners passed to PolylineG.
        pg.GraphPoint(P1, P(0))
        pg.GraphPoint(P2, P(1))
        P(2).p = P(1)
        P(2).y = P(2).y - 100
        P(3).p = P(0)
        P(3).y = P(3).y - 100
        pg.PolylineG(P, 4, True, 0, 3)

        ' Places a mark every 50 units, starting 25 inside each end: x from 100 to 300 gives 125,
        ' 175, 225 and 275. A span under 50 gives none.
        For i = P(0).x + 25 To P(1).x - 25 Step 50
            ' 直線補間 is given P(0), P(1) and P(2) with the new x. P(3), 70 units off in y, then
            ' becomes the start of the line LineYaG draws to P(2).
            P(2).x = i
            直線補間(P(0), P(1), P(2))
            P(3).p = P(2)
            P(3).y = P(3).y - 70
            pg.LineYaG(P(3), P(2), 1)
        Next

    End Function

End Module
