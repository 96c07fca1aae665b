''' <summary>
''' Draws two schematic figures into a print graph. Each routine builds a CPrnGraph, gives it the
''' file number, frame and data rectangle, and draws the frame before any shape. Shapes are then
''' placed in data coordinates spanning about 0 to 1000 on each axis, using one reused array of
''' CPoint objects. figureF21 picks one of two plan outlines by LB.NFhk and labels dimensions with
''' LB values formatted by LB.fmt寸法. figureF22 draws a fixed section with letter labels only.
''' </summary>
Module mdlFigure10

    Public Sub figureF21(fno As Integer, P0 As CPoint, G_Width As Double, G_Height As Double, DataRect As CRect)

        Dim i As Integer
        Dim StrTemp As String
        ' Declaring P(20) gives 21 elements, indexes 0 to 20; the loop below fills every slot so
        ' later code can set x and y without allocating.
        Dim P(20) As CPoint
        Dim PrnG As CPrnGraph

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next

        PrnG = New CPrnGraph

        PrnG.SetFileNo(fno)
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        ' When LB.NFhk is 0, the outline has a central slot from x 450 to 550 reaching down to y
        ' 200. Otherwise, two notches at x 200 to 300 and 700 to 800 reach down to y 400.
        If LB.NFhk = 0 Then

            P(0).x = 450   'F1>
            P(0).y = 900
            P(1).x = 0   '1>2
            P(1).y = 900
            P(2).x = 0
            P(2).y = 1000
            P(3).x = 1000
            P(3).y = 1000
            P(4).x = 1000
            P(4).y = 900
            P(5).x = 550  '5>F1
            P(5).y = 900
            ' The same array is reused for every shape, and only the leading count of points given
            ' here is passed on. Slots beyond that count still hold coordinates from earlier
            ' shapes.
            PrnG.PolylineD(P, 6, False, 0, 3)

            P(0).x = 0  '2>3
            P(0).y = 900
            P(1).x = 0
            P(1).y = 200
            P(2).x = 1000
            P(2).y = 200
            P(3).x = 1000
            P(3).y = 900
            PrnG.PolylineD(P, 4, False, 0, 3)

            P(0).x = 450  'F1>3'
            P(0).y = 900
            P(1).x = 450
            P(1).y = 200
            P(2).x = 550
            P(2).y = 200
            P(3).x = 550
            P(3).y = 900
            PrnG.PolylineD(P, 4, False, 0, 3)


            P(0).x = 0  'SG>EG
            P(0).y = 500
            P(1).x = 1000
            P(1).y = 500
            PrnG.LineD(P(0), P(1), 0, 1)

            ' The loop runs for i = 50, 150, …, 950, giving ten vertical strokes from y 520 up to
            ' 880. They are spread evenly across the 1000-unit width.
            For i = 50 To 950 Step 100
                P(0).x = i
                P(0).y = 880
                P(1).x = i
                P(1).y = 520

                PrnG.LineYaD(P(1), P(0), 1)
            Next

            P(0).x = 0
            P(0).y = 200
            P(1).x = 1000
            P(1).y = 200
            StrTemp = Format2(LB(LEnum.enm寸法.esz全巾), LB.fmt寸法)
            ' The overall width sits at offset -200, farther out than the two half-width
            ' dimensions at -100, so the labels do not overlap.
            PrnG.MeasureW(P(0), P(1), -200, StrTemp, 4, 0.0000000001, 70)

            P(0).x = 500
            P(0).y = 200
            P(1).x = 1000
            P(1).y = 200
            ' Both halves show the full width divided by 2, so a width of 6000 is labelled 3000 on
            ' each side.
            StrTemp = Format2(LB(LEnum.enm寸法.esz全巾) / 2, LB.fmt寸法)
            PrnG.MeasureW(P(0), P(1), -100, StrTemp, 4, 0.0000000001, 70)

            P(0).x = 0
            P(0).y = 200
            P(1).x = 500
            P(1).y = 200
            StrTemp = Format2(LB(LEnum.enm寸法.esz全巾) / 2, LB.fmt寸法)
            PrnG.MeasureW(P(0), P(1), -100, StrTemp, 4, 0.0000000001, 70)

        Else

            P(0).x = 0   'F1>
            P(0).y = 900
            P(1).x = 0   '1>2
            P(1).y = 1000
            P(2).x = 1000
            P(2).y = 1000
            P(3).x = 1000
            P(3).y = 900
            P(4).x = 800  '5>6
            P(4).y = 900
            P(5).x = 800  '6>7
            P(5).y = 400
            P(6).x = 700  '7>F1
            P(6).y = 400
            P(7).x = 700
            P(7).y = 900
            P(8).x = 300
            P(8).y = 900
            P(9).x = 300
            P(9).y = 400
            P(10).x = 200
            P(10).y = 400
            P(11).x = 200
            P(11).y = 900
            ' This outline is passed as closed (True), unlike the open polylines in the other
            ' branch.
            PrnG.PolylineD(P, 12, True, 0, 3)

            P(0).x = 0  '2>3
            P(0).y = 900
            P(1).x = 0
            P(1).y = 400
            P(2).x = 1000
            P(2).y = 400
            P(3).x = 1000
            P(3).y = 900
            PrnG.PolylineD(P, 4, False, 0, 3)


            P(0).x = 0  'SG>EG
            P(0).y = 700
            P(1).x = 1000
            P(1).y = 700
            PrnG.LineD(P(0), P(1), 0, 1)

            For i = 50 To 950 Step 100
                P(0).x = i
                P(0).y = 880
                P(1).x = i
                P(1).y = 720

                PrnG.LineYaD(P(1), P(0), 1)
            Next

            P(0).x = 0
            P(0).y = 400
            P(1).x = 1000
            P(1).y = 400
            StrTemp = Format2(LB(LEnum.enm寸法.esz全巾), LB.fmt寸法)
            PrnG.MeasureW(P(0), P(1), -200, StrTemp, 4, 0.0000000001, 70)

            ' The 250/500/250 split is fixed in data units, so the drawn segments keep these
            ' proportions whatever the a and L values are. Only the text reflects the real
            ' lengths.
            P(0).x = 0
            P(0).y = 400
            P(1).x = 250
            P(1).y = 400
            StrTemp = "a=" & Format(LB(LEnum.enm寸法.esz張出長), LB.fmt寸法)
            PrnG.MeasureW(P(0), P(1), -100, StrTemp, 4, 0.0000000001, 70)

            P(0).x = 250
            P(0).y = 400
            P(1).x = 750
            P(1).y = 400
            StrTemp = "L=" & Format(LB(LEnum.enm寸法.esz扶壁間長), LB.fmt寸法)
            PrnG.MeasureW(P(0), P(1), -100, StrTemp, 4, 0.0000000001, 70)

            P(0).x = 750
            P(0).y = 400
            P(1).x = 1000
            P(1).y = 400
            StrTemp = "a=" & Format(LB(LEnum.enm寸法.esz張出長), LB.fmt寸法)
            PrnG.MeasureW(P(0), P(1), -100, StrTemp, 4, 0.0000000001, 70)

        End If

    End Sub

    ''' <summary>
    ''' Draws two vertical lines at x 200 and 600, text labels beside each line, a column of
    ''' circles, and dimension marks labelled only with letters.
    ''' </summary>
    Public Sub figureF22(fno As Integer, P0 As CPoint, G_Width As Double, G_Height As Double, DataRect As CRect)

        Dim i As Integer
        Dim StrTemp As String
        Dim P(10) As CPoint
        Dim PrnG As CPrnGraph

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next

        PrnG = New CPrnGraph

        PrnG.SetFileNo(fno)
        PrnG.SetFrame(P0, G_Width, G_Height)
        PrnG.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        PrnG.Drawframe(False)

        P(0).x = 200  'L
        P(0).y = 200
        P(1).x = 200
        P(1).y = 1000
        PrnG.LineD(P(0), P(1), 0, 3)

        P(0).x = 600  'L
        P(0).y = 200
        P(1).x = 600
        P(1).y = 1000
        PrnG.LineD(P(0), P(1), 0, 3)

        P(0).x = 100
        P(0).y = 700
        PrnG.TextD("外", P(0), 0, 0, 100, False, 0)
        P(0).x = 100
        P(0).y = 500
        PrnG.TextD("側", P(0), 0, 0, 100, False, 0)

        P(0).x = 700
        P(0).y = 700
        PrnG.TextD("内", P(0), 0, 0, 100, False, 0)
        P(0).x = 700
        P(0).y = 500
        PrnG.TextD("側", P(0), 0, 0, 100, False, 0)

        ' Seven small circles are drawn at x 500, for y = 300, 400, …, 900.
        For i = 300 To 900 Step 100
            P(0).x = 500
            P(0).y = i
            PrnG.CircleD(P(0), 10, 1)
        Next

        ' The d and d' segments meet at x 500, the column of circles, and together span the same
        ' 200 to 600 as h below them.
        P(0).x = 200  'd
        P(0).y = 200
        P(1).x = 500
        P(1).y = 200
        StrTemp = "ｄ"
        PrnG.MeasureW(P(0), P(1), -100, StrTemp, 4, 0.0000000001, 70)

        P(0).x = 500  'd'
        P(0).y = 200
        P(1).x = 600
        P(1).y = 200
        StrTemp = "ｄ'"
        PrnG.MeasureW(P(0), P(1), -100, StrTemp, 4, 0.0000000001, 70)

        P(0).x = 200  'H
        P(0).y = 200
        P(1).x = 600
        P(1).y = 200
        StrTemp = "ｈ"
        PrnG.MeasureW(P(0), P(1), -200, StrTemp, 4, 0.0000000001, 70)

        P(0).x = 600  'H
        P(0).y = 200
        P(1).x = 600
        P(1).y = 1000
        ' The vertical dimension along the right line carries an empty label.
        StrTemp = ""
        PrnG.MeasureH(P(0), P(1), 400, StrTemp, 2, 0.0000000001, 70)

        P(0).x = 1000  'b
        P(0).y = 600
        ' The label "ｂ" is placed at x 1000 with its own alignment argument 2, unlike the 0 used
        ' for the side texts.
        PrnG.TextD("ｂ", P(0), 2, 0, 70, False, 0)

    End Sub


End Module
