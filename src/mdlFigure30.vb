' Draws two fixed diagrams onto a print graph in a 0–1000 data space. Each routine builds a
' CPrnGraph from the caller's file number, frame and data rectangle, draws the frame, then places
' lines, circles, text and dimension marks at hard-coded coordinates. Both routines read the
' shared LB.NFhk flag to choose a layout, and figureF31 also labels dimensions from LB.寸法 values
' formatted with LB.fmt寸法. Both keep the same setup order: SetFileNo, SetFrame and SetDataRect,
' then Drawframe, before any drawing call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module mdlFigure30
    ''' <summary>
    ''' Draws a section whose shape depends on LB.NFhk. Zero gives a rectangular outline split by a
    ''' gap at mid-width; any other value gives a twelve-point outline with two legs. Both shapes
    ''' get stacked width dimensions taken from LB.寸法.
    ''' </summary>
    Public Sub figureF31(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect)
        Dim strings As String
        Dim i As Integer
        ' P(20) holds 21 slots, and each one gets a new CPoint so the drawing calls can reuse the
        ' low entries as scratch vertices.
        Dim P(20) As CPoint
        Dim Graph As CPrnGraph
        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next i

        Graph = New CPrnGraph
        Graph.SetFileNo(fno)
        Graph.SetFrame(P0, G_Width, G_Height)
        Graph.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        Graph.Drawframe()

        If LB.NFhk = 0 Then
            P(0).x = 0 : P(0).y = 200
            P(1).x = 1000 : P(1).y = 200
            P(2).x = 1000 : P(2).y = 1000
            P(3).x = 0 : P(3).y = 1000
            ' Closed outline of the full 1000-wide section from y=200 to y=1000. The next two open
            ' polylines reuse P(0)..P(2) to trace the inner edges on each side of the 450–550 gap.
            Graph.PolylineD(P, 4, True, 0, 3)
            P(0).x = 1000 : P(0).y = 300
            P(1).x = 550 : P(1).y = 300
            P(2).x = 550 : P(2).y = 1000
            Graph.PolylineD(P, 3, False, 0, 3)
            P(0).x = 450 : P(0).y = 1000
            P(1).x = 450 : P(1).y = 300
            P(2).x = 0 : P(2).y = 300
            Graph.PolylineD(P, 3, False, 0, 3)
            P(0).x = 0 : P(0).y = 300
            P(1).x = 0 : P(1).y = 600
            P(2).x = 1000 : P(2).y = 600
            Graph.PolylineD(P, 3, False, 0, 1)
            ' i takes the values 50, 150, …, 950, giving ten LineYaD marks centred in each
            ' 100-wide strip, running from y=580 down to y=320.
            For i = 50 To 950 Step 100
                P(0).x = i : P(0).y = 580
                P(1).x = i : P(1).y = 320
                Graph.LineYaD(P(0), P(1), 1)
            Next i
            ' The full span uses offset -200 and the two half spans use -100, so the halves sit
            ' nearer the section. Each half label is the full-width value divided by two; for
            ' example, 3000 gives 1500.
            P(0).x = 0 : P(0).y = 200
            P(1).x = 1000 : P(1).y = 200
            strings = Format2(LB.寸法(LEnum.enm寸法.esz全巾), LB.fmt寸法)
            Graph.MeasureW(P(0), P(1), -200, strings, 4, 0.0000000001, 70)
            P(0).x = 500 : P(0).y = 200
            P(1).x = 1000 : P(1).y = 200
            strings = Format2(LB.寸法(LEnum.enm寸法.esz全巾) / 2, LB.fmt寸法)
            Graph.MeasureW(P(0), P(1), -100, strings, 4, 0.0000000001, 70)
            P(0).x = 0 : P(0).y = 200
            P(1).x = 500 : P(1).y = 200
            strings = Format2(LB.寸法(LEnum.enm寸法.esz全巾) / 2, LB.fmt寸法)
            Graph.MeasureW(P(0), P(1), -100, strings, 4, 0.0000000001, 70)
        Else
            ' Twelve vertices trace a closed outline: a slab across y=300..400, with two 100-wide
            ' legs at x=200..300 and x=700..800 reaching down to y=900.
            P(0).x = 0 : P(0).y = 300
            P(1).x = 1000 : P(1).y = 300
            P(2).x = 1000 : P(2).y = 400
            P(3).x = 800 : P(3).y = 400
            P(4).x = 800 : P(4).y = 900
            P(5).x = 700 : P(5).y = 900
            P(6).x = 700 : P(6).y = 400
            P(7).x = 300 : P(7).y = 400
            P(8).x = 300 : P(8).y = 900
            P(9).x = 200 : P(9).y = 900
            P(10).x = 200 : P(10).y = 400
            P(11).x = 0 : P(11).y = 400
            Graph.PolylineD(P, 12, True, 0, 3)


            P(0).x = 0 : P(0).y = 400
            P(1).x = 0 : P(1).y = 900
            P(2).x = 1000 : P(2).y = 900
            P(3).x = 1000 : P(3).y = 400
            Graph.PolylineD(P, 4, False, 0, 3)
            P(0).x = 0 : P(0).y = 600
            P(1).x = 1000 : P(1).y = 600
            Graph.LineD(P(0), P(1), 0, 1)
            ' Same ten x positions as the other branch, but the marks run between y=420 and y=580,
            ' and the end points are passed in reverse order, P(1) before P(0).
            For i = 50 To 950 Step 100
                P(0).x = i : P(0).y = 420
                P(1).x = i : P(1).y = 580
                Graph.LineYaD(P(1), P(0), 1)
            Next i
            ' The full width at offset -200 sits outside the three segment dimensions at -100.
            ' These split 1000 into 250 + 500 + 250: an a segment at each end and L between them,
            ' each labelled from its own LB.寸法 entry with Format$.
            P(0).x = 0 : P(0).y = 300
            P(1).x = 1000 : P(1).y = 300
            strings = Format2(LB.寸法(LEnum.enm寸法.esz全巾), LB.fmt寸法)
            Graph.MeasureW(P(0), P(1), -200, strings, 4, 0.0000000001, 70)
            P(0).x = 0 : P(0).y = 300
            P(1).x = 250 : P(1).y = 300
            strings = "a=" & Format$(LB.寸法(LEnum.enm寸法.esz張出長), LB.fmt寸法)
            Graph.MeasureW(P(0), P(1), -100, strings, 4, 0.0000000001, 70)
            P(0).x = 250 : P(0).y = 300
            P(1).x = 750 : P(1).y = 300
            strings = "L=" & Format$(LB.寸法(LEnum.enm寸法.esz扶壁間長), LB.fmt寸法)
            Graph.MeasureW(P(0), P(1), -100, strings, 4, 0.0000000001, 70)
            P(0).x = 750 : P(0).y = 300
            P(1).x = 1000 : P(1).y = 300
            strings = "a=" & Format$(LB.寸法(LEnum.enm寸法.esz張出長), LB.fmt寸法)
            Graph.MeasureW(P(0), P(1), -100, strings, 4, 0.0000000001, 70)
        End If


    End Sub
    ''' <summary>
    ''' Draws two side-by-side section panels, one for each bending-moment sign. Each panel has top
    ''' and bottom edge lines, a row of five circles, MeasureH dimensions tagged d, d' and h, and a
    ''' width b.
    ''' </summary>
    Public Sub figureF32(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect)
        Dim i As Integer
        Dim P(10) As CPoint
        Dim Graph As CPrnGraph
        Dim k As Integer
        Dim j As Integer, X0 As Integer, Y0 As Integer


        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next i

        Graph = New CPrnGraph
        Graph.SetFileNo(fno)
        Graph.SetFrame(P0, G_Width, G_Height)
        Graph.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        Graph.Drawframe()
        Dim strings As String
        ' X0 is the origin of the panel whose circles sit near the bottom edge, and k is the
        ' origin of the panel whose circles sit near the top. LB.NFhk = 0 puts the first at x=0
        ' and the second at x=1000; any other value swaps them. j always equals Y0, which is 0.
        If LB.NFhk = 0 Then
            X0 = 0
            Y0 = 0

            k = X0 + 1000 : j = Y0
        Else
            X0 = 1000
            Y0 = 0

            k = 0 : j = Y0

        End If

        P(0).x = X0 + 100 : P(0).y = Y0 + 900
        ' The caption follows the panel position, not its circle layout. Whichever panel sits at
        ' x=0 is captioned M>0, so when LB.NFhk is nonzero that caption lands on the panel with
        ' circles near the top.
        If LB.NFhk = 0 Then
            Graph.TextD("曲げモーメントＭ＞０の場合", P(0), 1, 0, 100, False)
        Else
            Graph.TextD("曲げモーメントＭ＜０の場合", P(0), 1, 0, 100, False)
        End If

        P(0).x = X0 + 100 : P(0).y = Y0 + 300
        P(1).x = X0 + 600 : P(1).y = Y0 + 300
        Graph.LineD(P(0), P(1), 0, 3)

        P(0).x = X0 + 100 : P(0).y = Y0 + 700
        P(1).x = X0 + 600 : P(1).y = Y0 + 700
        Graph.LineD(P(0), P(1), 0, 3)
        P(0).x = X0 + 350 : P(0).y = Y0 + 720
        Graph.TextD("上　側", P(0), 8, 0, 100, False)

        P(0).x = X0 + 350 : P(0).y = Y0 + 280
        Graph.TextD("下　側", P(0), 4, 0, 100, False)


        ' Five circles at x=150..550, spaced 100 apart, all 100 above the bottom edge line at
        ' y=300.
        For i = 150 To 550 Step 100
            P(0).x = X0 + i : P(0).y = Y0 + 400
            Graph.CircleD(P(0), 10, 1)
        Next i


        ' Dimension text is left empty, and the letter is placed separately by TextD beside the
        ' midpoint. Here d spans the top edge to the circle row (700 to 400), and d' spans the
        ' circle row to the bottom edge (400 to 300).
        P(0).x = X0 + 600 : P(0).y = Y0 + 700
        P(1).x = X0 + 600 : P(1).y = Y0 + 400
        strings = ""
        Graph.MeasureH(P(0), P(1), 150, strings, 6, 0.0000000001, 70)
        P(0).x = X0 + 680 : P(0).y = Y0 + 550
        Graph.TextD("d", P(0), 2, 0, 70, False)

        P(0).x = X0 + 600 : P(0).y = Y0 + 400
        P(1).x = X0 + 600 : P(1).y = Y0 + 300
        strings = ""
        Graph.MeasureH(P(0), P(1), 150, strings, 6, 0.0000000001, 70)
        P(0).x = X0 + 680 : P(0).y = Y0 + 350
        Graph.TextD("d'", P(0), 2, 0, 70, False)

        P(0).x = X0 + 600 : P(0).y = Y0 + 700
        P(1).x = X0 + 600 : P(1).y = Y0 + 300
        strings = ""
        ' Offset 250, against 150 for d and d', keeps the full-height h dimension clear of the two
        ' partial ones.
        Graph.MeasureH(P(0), P(1), 250, strings, 6, 0.0000000001, 70)
        P(0).x = X0 + 730 : P(0).y = Y0 + 500
        Graph.TextD("ｈ", P(0), 2, 0, 70, False)
        P(0).x = X0 + 100 : P(0).y = Y0 + 300
        P(1).x = X0 + 600 : P(1).y = Y0 + 300
        strings = "ｂ"
        ' b measures the 500-wide panel between x=100 and x=600, drawn at offset -250.
        Graph.MeasureW(P(0), P(1), -250, strings, 8, 0.0000000001, 70)


        P(0).x = k + 100 : P(0).y = j + 900
        If LB.NFhk = 0 Then
            Graph.TextD("曲げモーメントＭ＜０の場合", P(0), 1, 0, 100, False)
        Else
            Graph.TextD("曲げモーメントＭ＞０の場合", P(0), 1, 0, 100, False)
        End If

        P(0).x = k + 100 : P(0).y = j + 300
        P(1).x = k + 600 : P(1).y = j + 300
        Graph.LineD(P(0), P(1), 0, 3)

        P(0).x = k + 100 : P(0).y = j + 700
        P(1).x = k + 600 : P(1).y = j + 700
        Graph.LineD(P(0), P(1), 0, 3)
        P(0).x = k + 350 : P(0).y = j + 720
        Graph.TextD("上　側", P(0), 8, 0, 100, False)

        P(0).x = k + 350 : P(0).y = j + 280
        Graph.TextD("下　側", P(0), 4, 0, 100, False)


        ' In this panel the circle row sits at y=600, 100 below the top edge. So d' spans 700 to
        ' 600 and d spans 600 to 300, the reverse of the other panel.
        For i = 150 To 550 Step 100
            P(0).x = k + i : P(0).y = j + 600
            Graph.CircleD(P(0), 10, 1)
        Next i


        P(0).x = k + 600 : P(0).y = j + 700
        P(1).x = k + 600 : P(1).y = j + 600
        strings = ""
        Graph.MeasureH(P(0), P(1), 150, strings, 6, 0.0000000001, 70)
        P(0).x = k + 680 : P(0).y = j + 650
        Graph.TextD("d'", P(0), 2, 0, 70, False)

        P(0).x = k + 600 : P(0).y = j + 600
        P(1).x = k + 600 : P(1).y = j + 300
        strings = ""
        Graph.MeasureH(P(0), P(1), 150, strings, 6, 0.0000000001, 70)
        P(0).x = k + 680 : P(0).y = j + 450
        Graph.TextD("d", P(0), 2, 0, 70, False)

        P(0).x = k + 600 : P(0).y = j + 700
        P(1).x = k + 600 : P(1).y = j + 300
        strings = ""
        Graph.MeasureH(P(0), P(1), 250, strings, 6, 0.0000000001, 70)
        P(0).x = k + 730 : P(0).y = j + 500
        Graph.TextD("ｈ", P(0), 2, 0, 70, False)

        P(0).x = k + 100 : P(0).y = j + 300
        P(1).x = k + 600 : P(1).y = j + 300
        strings = "ｂ"
        Graph.MeasureW(P(0), P(1), -250, strings, 8, 0.0000000001, 70)

    End Sub

End Module
