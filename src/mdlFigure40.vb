' Draws two fixed schematic figures, figureF41 and figureF42, each on its own CPrnGraph bound to
' output file fno. Each sub sets the file number, frame and data rectangle, draws the frame, then
' plots hard-coded coordinates through PolylineD, dimension and text calls. LB.形状種類 chooses
' between two outlines (0 versus any other value). In figureF41, LB.FcgSsw = 1 adds extra
' dimensions and Tp picks which set of point labels is written.
Option Strict Off
Option Explicit On
Module mdlFigure40


    '			フーチングの配置と寸法

    Public Sub figureF41(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Tp As Integer)

        Dim I As Integer

        ' Eleven scratch points (indices 0 to 10) are reused for every shape, and each one gets a
        ' CPoint from the loop below before any x or y is assigned.
        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)

        ' Shape 0 gives a sloping top, from 700 on the left to 850 on the right. Any other value
        ' gives a flat top at 800, and both outlines close on the y = 500 line.
        If LB.形状種類 = 0 Then

            Pt(0).x = 0
            Pt(0).y = 700
            Pt(1).x = 1000
            Pt(1).y = 850
            Pt(2).x = 1000
            Pt(2).y = 500
            Pt(3).x = 0
            Pt(3).y = 500

            FIG1.PolylineD(Pt, 4, True, AEC_PEN.SOLID, AEC_COLOR.Black)
        Else

            Pt(0).x = 0
            Pt(0).y = 800
            Pt(1).x = 1000
            Pt(1).y = 800
            Pt(2).x = 1000
            Pt(2).y = 500
            Pt(3).x = 0
            Pt(3).y = 500


            FIG1.PolylineD(Pt, 4, True, AEC_PEN.SOLID, AEC_COLOR.Black)
        End If
        Pt(0).x = 0
        Pt(0).y = 500

        Pt(1).x = 1000
        Pt(1).y = 500
        Pt(2).x = 1000
        Pt(2).y = 300
        Pt(3).x = 0
        Pt(3).y = 200

        FIG1.PolylineD(Pt, 4, True, AEC_PEN.SOLID, AEC_COLOR.Red)

        ' Ten red arrows at x = 50, 150, ... 950 rise to y = 480 from the segment
        ' (0,220)-(1000,320). Only x of Pt(2) is set here before Math01.直線補間 is called with that
        ' segment.
        Pt(0).x = 0
        Pt(0).y = 220
        Pt(1).x = 1000
        Pt(1).y = 320

        For I = 50 To 950 Step 100
            Pt(3).x = I
            Pt(3).y = 480
            Pt(2).x = I
            Call Math01.直線補間(Pt(0), Pt(1), Pt(2))
            FIG1.LineYaD(Pt(2), Pt(3), AEC_COLOR.Red)
        Next

        Pt(0).x = 0
        Pt(0).y = 200
        Pt(1).x = 1000
        Pt(1).y = 300
        Pt(2).x = 500
        Pt(2).y = 0
        FIG1.MeasureW(Pt(0), Pt(1), -200, "", AEC_ARROW.FilledArrow, 1 / 10 ^ 10, 70)
        FIG1.TextD("Ｌ", Pt(2), 4, 0, 100, False, 0)

        If LB.FcgSsw = 1 Then

            Pt(0).x = 0
            Pt(0).y = 200
            Pt(1).x = 800
            Pt(1).y = 280
            Pt(2).x = 400
            Pt(2).y = 100
            ' The value returned for the Ｌ' dimension is passed to the h/2 dimension, in the
            ' argument where the other calls pass 1/10^10.
            Dim MesurementVal As Double = FIG1.MeasureW(Pt(0), Pt(1), -120, "", AEC_ARROW.FilledArrow, 1 / 10 ^ 10, 70)
            FIG1.TextD("Ｌ'", Pt(2), 8, 0, 100, False, 0)

            Pt(0).x = 800
            Pt(0).y = 280
            Pt(1).x = 1000
            Pt(1).y = 300
            Pt(2).x = 900
            Pt(2).y = 100
            FIG1.MeasureW(Pt(0), Pt(1), -120, "", AEC_ARROW.FilledArrow, MesurementVal, 70)
            FIG1.TextD("h/2", Pt(2), 8, 0, 100, False, 0)

            Pt(2).x = 800
            Pt(2).y = 450
            ' Tp = 0 labels the points ｐ4, ｐ5 and ｐ6; any other Tp labels them ｐ1, ｐ2 and ｐ3.
            If Tp = 0 Then
                FIG1.TextD("ｐ6 ", Pt(2), 3, 0, 100, False, 0)
            Else
                FIG1.TextD("ｐ3 ", Pt(2), 3, 0, 100, False, 0)
            End If


            Pt(0).x = 800
            Pt(0).y = 300
            Pt(1).x = 800
            Pt(1).y = 480
            FIG1.LineYaD(Pt(0), Pt(1), AEC_COLOR.Red)

            If LB.形状種類 = 0 Then
                Pt(1).x = 1000
                Pt(1).y = 850
                Pt(2).x = 1000
                Pt(2).y = 500
            Else
                Pt(1).x = 1000
                Pt(1).y = 800
                Pt(2).x = 1000
                Pt(2).y = 500

            End If
            Pt(3).x = 1100
            ' The h label sits midway at x = 1100: (850 + 500) / 2 = 675 for shape 0, and 650
            ' otherwise.
            Pt(3).y = (Pt(1).y + Pt(2).y) / 2

            FIG1.MeasureH(Pt(1), Pt(2), 50, "", 2, 1 / 10 ^ 10, 70)
            FIG1.TextD("h", Pt(3), 2, 0, 100, False, 0)
        End If


        Pt(2).x = 0
        Pt(2).y = 450
        If Tp = 0 Then
            FIG1.TextD("ｐ4 ", Pt(2), 5, 0, 100, False, 0)
            Pt(2).x = 1000
            Pt(2).y = 450
            FIG1.TextD(" ｐ5", Pt(2), 3, 0, 100, False, 0)
        Else
            FIG1.TextD("ｐ1 ", Pt(2), 5, 0, 100, False, 0)
            Pt(2).x = 1000
            Pt(2).y = 450
            FIG1.TextD(" ｐ2", Pt(2), 3, 0, 100, False, 0)
        End If


    End Sub
    Public Sub figureF42(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect)
        '杭頭固定度係数

        Dim I As Integer
        Dim moji As String
        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        FIG1.Drawframe(False)

        ' For shape 0 the outline steps straight from (900,400) to (400,300). Otherwise an extra
        ' corner at (800,300) is added, so six points are passed instead of five.
        If LB.形状種類 = 0 Then
            Pt(0).x = 900
            Pt(0).y = 800
            Pt(1).x = 900
            Pt(1).y = 400
            Pt(2).x = 400
            Pt(2).y = 300
            Pt(3).x = 400
            Pt(3).y = 100
            Pt(4).x = 1700
            Pt(4).y = 100
            FIG1.PolylineD(Pt, 5, False, AEC_PEN.SOLID, 3)

        Else
            Pt(0).x = 900
            Pt(0).y = 800
            Pt(1).x = 900
            Pt(1).y = 400
            Pt(2).x = 800
            Pt(2).y = 300
            Pt(3).x = 400
            Pt(3).y = 300
            Pt(4).x = 400
            Pt(4).y = 100
            Pt(5).x = 1700
            Pt(5).y = 100

            FIG1.PolylineD(Pt, 6, False, AEC_PEN.SOLID, 3)

        End If

        'DC
        Pt(0).x = 1100
        Pt(0).y = 800
        Pt(1).x = 1100
        Pt(1).y = 400
        Pt(2).x = 1200
        Pt(2).y = 300
        Pt(3).x = 1700
        Pt(3).y = 300
        FIG1.PolylineD(Pt, 4, False, AEC_PEN.SOLID, 3)

        'Line
        Pt(0).x = 450
        Pt(0).y = 150
        Pt(1).x = 1200
        Pt(1).y = 150
        FIG1.LineD(Pt(0), Pt(1), AEC_PEN.SOLID, 5)

        'ｄ
        If LB.形状種類 = 0 Then
            ' ｄ and ｈ both start at this shape-dependent corner, either (900,400) or (400,300).
            Pt(0).x = 900
            Pt(0).y = 400

        Else
            Pt(0).x = 400
            Pt(0).y = 300
        End If
        Pt(1).x = 400
        Pt(1).y = 150
        moji = ""
        FIG1.MeasureH(Pt(0), Pt(1), -150, moji, AEC_ARROW.FilledArrowR, 1 / 10 ^ 10, 70)
        Pt(0).x = 260
        ' Pt(0).y becomes the midpoint of the span just measured, e.g. (400 + 150) / 2 = 275 for
        ' shape 0. x = 260 places the label to the left of the dimension.
        Pt(0).y = (Pt(0).y + Pt(1).y) / 2
        FIG1.TextD("ｄ ", Pt(0), 2, 0, 70, False, 0)

        'ｄ'
        Pt(0).x = 400
        Pt(0).y = 150
        Pt(1).x = 400
        Pt(1).y = 100
        moji = ""
        FIG1.MeasureH(Pt(0), Pt(1), -150, moji, AEC_ARROW.FilledArrowR, 1 / 10 ^ 10, 70)
        Pt(0).x = 260
        Pt(0).y = (Pt(0).y + Pt(1).y) / 2
        FIG1.TextD("ｄ'", Pt(0), 2, 0, 70, False, 0)

        'h
        If LB.形状種類 = 0 Then
            Pt(0).x = 900
            Pt(0).y = 400

        Else
            Pt(0).x = 400
            Pt(0).y = 300
        End If
        Pt(1).x = 400
        Pt(1).y = 100
        moji = ""
        'ｈ出力変更
        FIG1.MeasureH(Pt(0), Pt(1), -250, moji, 2, 1 / 10 ^ 10, 70)
        Pt(0).x = 160
        Pt(0).y = (Pt(0).y + Pt(1).y) / 2
        FIG1.TextD("ｈ", Pt(0), 2, 0, 70, False, 0)

    End Sub
End Module
