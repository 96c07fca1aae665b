' Three routines each draw one fixed schematic figure through a new CPrnGraph. Each one binds the
' graph to the given file number, frame size and data rectangle and draws the frame. It then
' traces an outline polyline from hard-coded data coordinates and adds labelled dimension lines
' with MeasureH and MeasureW. One CPoint array is reused throughout, and each call reads only the
' leading entries just assigned. Where dimensions are meant to match, the value one measure call
' returns is passed in place of the usual 1e-10 argument of a later call.
Option Strict Off
Option Explicit On

Imports AECLicense2

Module mdlFigure50

    Sub figureF52(fno As Integer, P0 As CPoint, G_Width As Double, G_Height As Double, DataRect As CRect)
        ' P(20) gives 21 elements (0 to 20), and each must be created before its fields are set;
        ' the largest outline uses only 13.
        Dim P(20) As CPoint
        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next
        Dim buf As String
        Dim maxscale As Double
        Dim graph As CPrnGraph
        graph = New CPrnGraph
        ' All graph setup runs before any drawing call in each routine.
        graph.SetFileNo(fno)
        graph.SetFrame(P0, G_Width, G_Height)
        graph.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        graph.Drawframe(False)

        P(0).x = 100
        P(0).y = 900
        P(1).x = 100
        P(1).y = 800
        P(2).x = 450
        P(2).y = 800
        P(3).x = 450
        P(3).y = 200
        P(4).x = 550
        P(4).y = 200
        P(5).x = 550
        P(5).y = 800
        P(6).x = 900
        P(6).y = 800
        P(7).x = 900
        P(7).y = 900
        ' The eight points trace the outline: the base from x=100 to 900, with a raised part
        ' between x=450 and 550 reaching y=200.
        graph.PolylineD(P, 8, True, 0, 3)

        P(0).x = 100
        P(0).y = 900
        P(1).x = 100
        P(1).y = 800
        buf = "t"
        Call graph.MeasureH(P(0), P(1), -150, buf, 2, 0.0000000001, 70)

        ' The four small circles sit inside the raised part, at x=475/525 and y=220/260.
        P(0).x = 475
        P(0).y = 220
        graph.CircleD(P(0), 6, 1)
        P(0).x = 525
        P(0).y = 220
        graph.CircleD(P(0), 6, 1)
        P(0).x = 475
        P(0).y = 260
        graph.CircleD(P(0), 6, 1)
        P(0).x = 525
        P(0).y = 260
        graph.CircleD(P(0), 6, 1)

        P(0).x = 900
        P(0).y = 900
        P(1).x = 550
        P(1).y = 240
        buf = "d"
        ' The returned value is kept in maxscale so that the following "d'" dimension is drawn
        ' with it instead of 1e-10.
        maxscale = graph.MeasureH(P(0), P(1), 150, buf, 6, 0.0000000001, 70)
        P(0).x = 550
        P(0).y = 240
        P(1).x = 550
        P(1).y = 200
        buf = "d'"
        Call graph.MeasureH(P(0), P(1), 150, buf, 6, maxscale, 70)

        P(0).x = 900
        P(0).y = 900
        P(1).x = 550
        P(1).y = 200
        buf = "h"
        Call graph.MeasureH(P(0), P(1), 250, buf, 6, 0.0000000001, 70)

        P(0).x = 100
        P(0).y = 900
        P(1).x = 900
        P(1).y = 900
        buf = "b"
        Call graph.MeasureW(P(0), P(1), 150, buf, 4, 0.0000000001, 70)

        P(0).x = 450
        P(0).y = 200
        P(1).x = 550
        P(1).y = 200
        buf = "bw"
        ' The "bw" dimension spans the raised part, from x=450 to 550.
        Call graph.MeasureW(P(0), P(1), -150, buf, 8, 0.0000000001, 70)

    End Sub
    Sub figureF53(fno As Integer, P0 As CPoint, G_Width As Double, G_Height As Double, DataRect As CRect)
        Dim P(20) As CPoint
        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next
        Dim buf As String
        Dim maxscale As Double

        Dim graph As CPrnGraph
        graph = New CPrnGraph
        graph.SetFileNo(fno)
        graph.SetFrame(P0, G_Width, G_Height)
        graph.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        graph.Drawframe(False)

        P(0).x = 100
        P(0).y = 150
        P(1).x = 200
        P(1).y = 150
        P(2).x = 200
        P(2).y = 750
        P(3).x = 250
        P(3).y = 800
        P(4).x = 950
        P(4).y = 800
        P(5).x = 1000
        P(5).y = 750
        P(6).x = 1000
        P(6).y = 150
        P(7).x = 1100
        P(7).y = 150
        P(8).x = 1100
        P(8).y = 750
        P(9).x = 1150
        P(9).y = 800
        P(10).x = 1500
        P(10).y = 800
        P(11).x = 1500
        P(11).y = 900
        P(12).x = 100
        P(12).y = 900
        ' This 13-point outline has two vertical parts, at x=200 and x=1000–1100, with 50-unit
        ' diagonal steps at their tops (for example 950,800 to 1000,750).
        graph.PolylineD(P, 13, False, 0, 3)

        P(0).x = 1000
        P(0).y = 140
        P(1).x = 1500
        P(1).y = 790
        ' The label is (LB(esz張出長) + LB(esz扶壁厚)/2) × 100. For example, values 1.2 and 0.4 give
        ' (1.2 + 0.2) × 100, formatted as "140.0".
        buf = "b1=" & Format((LB(LEnum.enm寸法.esz張出長) + LB(LEnum.enm寸法.esz扶壁厚) / 2) * 100, "##0.0")
        Call graph.MeasureW(P(0), P(1), -80, buf, 8, 0.0000000001, 70)

        P(0).x = 950
        P(0).y = 790
        P(1).x = 1000
        P(1).y = 140
        buf = "bs"
        ' The "bs" dimension covers the step from x=950 to 1000, and its return value is reused by
        ' the "L'/8" dimension below.
        maxscale = graph.MeasureW(P(0), P(1), -80, buf, 8, 0.0000000001, 70)

        P(0).x = 700
        P(0).y = 790
        P(1).x = 950
        P(1).y = 790
        buf = "L'/8"
        Call graph.MeasureW(P(0), P(1), -80, buf, 8, maxscale, 70)

        P(0).x = 200
        P(0).y = 140
        P(1).x = 1000
        P(1).y = 140
        ' The doubled quote puts a literal L" in the label. The value is (LB(esz扶壁間長) −
        ' LB(esz扶壁厚)) × 100, so 3.5 and 0.4 give "310.0".
        buf = "L""=" & Format((LB(LEnum.enm寸法.esz扶壁間長) - LB(LEnum.enm寸法.esz扶壁厚)) * 100, "##0.0")
        Call graph.MeasureW(P(0), P(1), -200, buf, 8, 0.0000000001, 70)

    End Sub

    Sub figureF54(fno As Integer, P0 As CPoint, G_Width As Double, G_Height As Double, DataRect As CRect)
        Dim P(20) As CPoint
        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next
        Dim buf As String
        Dim maxscale As Double

        Dim graph As CPrnGraph
        graph = New CPrnGraph
        graph.SetFileNo(fno)
        graph.SetFrame(P0, G_Width, G_Height)
        graph.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        graph.Drawframe(False)

        P(0).x = 100
        P(0).y = 150
        P(1).x = 200
        P(1).y = 150
        P(2).x = 200
        P(2).y = 750
        P(3).x = 250
        P(3).y = 800
        P(4).x = 950
        P(4).y = 800
        P(5).x = 1000
        P(5).y = 750
        P(6).x = 1000
        P(6).y = 150
        P(7).x = 1100
        P(7).y = 150
        P(8).x = 1100
        P(8).y = 750
        P(9).x = 1150
        P(9).y = 800
        P(10).x = 1500
        P(10).y = 800
        P(11).x = 1500
        P(11).y = 900
        P(12).x = 100
        P(12).y = 900
        graph.PolylineD(P, 13, False, 0, 3)

        P(0).x = 1000
        P(0).y = 140
        P(1).x = 1100
        P(1).y = 140
        buf = "bw"
        ' The "bw" dimension spans the middle vertical part, from x=1000 to 1100.
        Call graph.MeasureW(P(0), P(1), -80, buf, 8, 0.0000000001, 70)

        P(0).x = 950
        P(0).y = 790
        P(1).x = 1000
        P(1).y = 140
        buf = "bs"
        maxscale = graph.MeasureW(P(0), P(1), -80, buf, 8, 0.0000000001, 70)

        P(0).x = 1100
        P(0).y = 140
        P(1).x = 1150
        P(1).y = 790
        buf = "bs"
        ' This second "bs" call overwrites maxscale, so both "L'/8" dimensions get the value from
        ' the right-hand step (x=1100 to 1150).
        maxscale = graph.MeasureW(P(0), P(1), -80, buf, 8, 0.0000000001, 70)

        P(0).x = 700
        P(0).y = 790
        P(1).x = 950
        P(1).y = 790
        buf = "L'/8"
        Call graph.MeasureW(P(0), P(1), -80, buf, 8, maxscale, 70)

        P(0).x = 1150
        P(0).y = 790
        P(1).x = 1400
        P(1).y = 790
        buf = "L'/8"
        Call graph.MeasureW(P(0), P(1), -80, buf, 8, maxscale, 70)

        P(0).x = 150
        P(0).y = 140
        P(1).x = 1050
        P(1).y = 140
        ' This label has no subtraction, unlike the one in figureF53. Its span, x=150 to 1050,
        ' runs between the midpoints of the two vertical parts (100–200 and 1000–1100).
        buf = "L""=" & Format(LB(LEnum.enm寸法.esz扶壁間長) * 100, "##0.0")
        Call graph.MeasureW(P(0), P(1), -200, buf, 8, 0.0000000001, 70)

    End Sub

End Module
