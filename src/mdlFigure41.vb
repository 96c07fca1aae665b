' Draws the distributed-load diagrams acting on a footing, each on its own CPrnGraph bound to
' output file fno. Every sub reads x positions from LB.compフーチング位置 or Kjc.DX and draws a closed
' load polygon in data coordinates. Then, for each position, it converts the base point with
' GraphPoint and draws an arrow and a rotated value label in graph coordinates. Draw荷重土圧 is passed
' on to the LB functions that accept it. fcngLoad2 and fcngLoad2G adjust DataRect before calling
' SetFrame and SetDataRect.
Option Strict Off
Option Explicit On
Module mdlFigure41


#Region "フーチングに作用する分布荷重図"


    ''' <summary>
    ''' Ground-reaction diagram: a trapezoid from DX(0) to DX(2), or a triangle ending at DX(4),
    ''' followed by labels P1 to P3 at the three positions.
    ''' </summary>
    Public Sub fcngLoad1(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)
        Dim I As Integer
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)

        ' Each of the eleven scratch points needs a CPoint from this loop before its x or y is
        ' assigned.
        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double
        For I = 0 To 2
            DX(I) = LB.compフーチング位置(I)
        Next
        ' DX(4) holds LB.荷重地盤反力(2, ...) and is used below as an x position and as a width
        ' label.
        DX(4) = LB.荷重地盤反力(2, Draw荷重土圧) 'ks


        '地盤反力
        If LB.荷重地盤反力(1, Draw荷重土圧) > (10 ^ (-10)) Then
            ' Above the 1e-10 threshold, a four-point polygon joins the baseline to LB.地盤反力 at
            ' both DX(0) and DX(2).
            Pt(0).x = DX(0)
            Pt(0).y = 0
            Pt(1).x = DX(2)
            Pt(1).y = 0
            Pt(2).x = DX(2)
            Pt(2).y = LB.地盤反力(DX(2), Draw荷重土圧)
            Pt(3).x = DX(0)
            Pt(3).y = LB.地盤反力(DX(0), Draw荷重土圧)
            FIG1.PolylineD(Pt, 4, True, 0, AEC_COLOR.Blue)
        Else
            ' Otherwise the diagram is a triangle peaking at DX(0) and meeting the baseline at
            ' DX(4). DX(4), formatted with three decimals, labels the width dimension drawn 50
            ' units off the baseline.
            Pt(0).x = DX(0)
            Pt(0).y = 0
            Pt(1).x = DX(4)
            Pt(1).y = 0
            Pt(2).x = DX(0)
            Pt(2).y = LB.地盤反力(DX(0), Draw荷重土圧)
            FIG1.PolylineD(Pt, 3, True, 0, AEC_COLOR.Blue)
            moji = (Format2(DX(4), "#0.000"))
            FIG1.MeasureW(Pt(0), Pt(1), 50, moji, AEC_ARROW.FilledArrowR, 10 ^ (-10), 70)
        End If

        For I = 0 To 2
            Pt(0).x = DX(I)
            Pt(0).y = 0
            ' GraphPoint writes the graph position of Pt(0) into Pt(1). Its x is then used for a
            ' line from GraphRect.bottom to GraphRect.top, so each arrow spans the full graph
            ' height whatever the load value.
            FIG1.GraphPoint(Pt(0), Pt(1))
            Pt(2).x = Pt(1).x
            Pt(2).y = FIG1.GraphRect.top
            Pt(3).x = Pt(1).x
            Pt(3).y = FIG1.GraphRect.bottom
            FIG1.LineYaG(Pt(3), Pt(2), 0)
            ' Labels are numbered from 1; e.g. I = 2 gives "P3=" followed by LB.地盤反力 at DX(2).
            moji = "P" & Format(I + 1, "0") & "=" & Format2(LB.地盤反力(DX(I), Draw荷重土圧), "##0.000 ")
            FIG1.TextG(moji, Pt(2), AEC_ARROW.LeftArrow, 90, 70, True)
        Next I

    End Sub
    ''' <summary>
    ''' Self-weight diagram between DX(0) and DX(1), labelled q1 and q2.
    ''' </summary>
    Public Sub fcngLoad2(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)
        Dim I As Integer
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)


        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double
        For I = 0 To 2
            DX(I) = LB.compフーチング位置(I)
        Next
        ' DataRect.top is lowered and bottom is set to 0 before the frame is set. With top 10 and
        ' LB.フーチング自重(DX(1)) = 3, 10/2 = 5 > 3, so top becomes 5. With a weight of 8, the Case Else
        ' gives 10 - 8 = 2 > 0, so top becomes 2. If the inner test fails, DataRect is left as
        ' passed.
        Select Case True
            Case DataRect.top / 2 > LB.フーチング自重(DX(1))
                Select Case DataRect.top - (DataRect.top / 2)
                    Case Is > 0
                        DataRect.top = DataRect.top - (DataRect.top / 2)
                        DataRect.bottom = 0
                    Case Else
                End Select
            Case Else
                Select Case DataRect.top - LB.フーチング自重(DX(1))
                    Case Is > 0
                        DataRect.top = DataRect.top - LB.フーチング自重(DX(1))
                        DataRect.bottom = 0
                    Case Else
                End Select
        End Select
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)
        Pt(0).x = DX(0)
        Pt(0).y = 0
        Pt(1).x = DX(1)
        Pt(1).y = 0
        Pt(2).x = DX(1)
        Pt(2).y = LB.フーチング自重(DX(1))
        Pt(3).x = DX(0)
        Pt(3).y = LB.フーチング自重(DX(0))
        FIG1.PolylineD(Pt, 4, True, 0, AEC_COLOR.Blue)

        For I = 0 To 1
            Pt(0).x = DX(I)
            Pt(0).y = 0
            ' Each arrow here is short: it runs from 100 graph units off in y to the converted
            ' base point, and its label points right.
            FIG1.GraphPoint(Pt(0), Pt(1))
            Pt(2).x = Pt(1).x
            Pt(2).y = Pt(1).y
            Pt(3).x = Pt(1).x
            Pt(3).y = Pt(1).y - 100
            FIG1.LineYaG(Pt(3), Pt(2), 0)
            moji = "q" & Format(I + 1, "0") & "=" & Format2(LB.フーチング自重(DX(I)), "##0.000 ")
            FIG1.TextG(moji, Pt(2), AEC_ARROW.RightArrow, 90, 70, True)
        Next I
    End Sub
    ''' <summary>
    ''' Uplift diagram: a triangle from DX(4), the 距離 entry of LB.荷重揚圧力, out to DX(2). It peaks at
    ''' the absolute 強度 value at DX(4).
    ''' </summary>
    Public Sub fcngLoad3(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)
        Dim I As Integer
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)

        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double
        For I = 0 To 2
            DX(I) = LB.compフーチング位置(I)
        Next

        DX(4) = LB.荷重揚圧力(LEnum.eap揚圧力.eap距離)

        '揚圧力
        Pt(0).x = DX(4)
        Pt(0).y = 0
        Pt(1).x = DX(2)
        Pt(1).y = 0
        Pt(2).x = DX(4)
        Pt(2).y = System.Math.Abs(LB.荷重揚圧力(LEnum.eap揚圧力.eap強度))
        FIG1.PolylineD(Pt, 3, True, 0, AEC_COLOR.Blue)

        ' Only DX(0) and DX(1) get arrows. Each runs from GraphRect.top to the graph position of
        ' |LB.揚圧力(DX(I))| held in Pt(5), so it stops at the load line.
        For I = 0 To 1
            Pt(0).x = DX(I)
            Pt(0).y = 0
            Pt(4).x = DX(I)
            Pt(4).y = System.Math.Abs(LB.揚圧力(DX(I)))
            FIG1.GraphPoint(Pt(0), Pt(1))
            FIG1.GraphPoint(Pt(4), Pt(5))

            Pt(2).x = Pt(1).x
            Pt(2).y = FIG1.GraphRect.top
            FIG1.LineYaG(Pt(2), Pt(5), 0)

            ' The label shows the signed LB.揚圧力 value, while the arrow uses its absolute value.
            moji = "Y" & Format(I + 1, "0") & "=" & Format2(LB.揚圧力(DX(I)), "##0.000 ")
            FIG1.TextG(moji, Pt(2), AEC_ARROW.LeftArrow, 90, 70, True)
        Next I


    End Sub

    ''' <summary>
    ''' Same construction as fcngLoad3, but using LB.荷重揚圧力G and LB.揚圧力G.
    ''' </summary>
    Public Sub fcngLoad3_G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)
        Dim I As Integer
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        FIG1.Drawframe(False)

        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double
        For I = 0 To 2
            DX(I) = LB.compフーチング位置(I)
        Next

        DX(4) = LB.荷重揚圧力G(LEnum.eap揚圧力.eap距離)


        '揚圧力
        Pt(0).x = DX(4)
        Pt(0).y = 0
        Pt(1).x = DX(2)
        Pt(1).y = 0
        Pt(2).x = DX(4)
        Pt(2).y = System.Math.Abs(LB.荷重揚圧力G(LEnum.eap揚圧力.eap強度))
        FIG1.PolylineD(Pt, 3, True, 0, AEC_COLOR.Blue)

        For I = 0 To 1
            Pt(0).x = DX(I)
            Pt(0).y = 0

            Pt(4).x = DX(I)
            Pt(4).y = System.Math.Abs(LB.揚圧力G(DX(I)))

            FIG1.GraphPoint(Pt(0), Pt(1))
            FIG1.GraphPoint(Pt(4), Pt(5))

            Pt(2).x = Pt(1).x
            Pt(2).y = FIG1.GraphRect.top

            FIG1.LineYaG(Pt(2), Pt(5), 0)

            ' Labels read Pu1 and Pu2 and show the negated value, so a negative LB.揚圧力G prints as
            ' a positive number.
            moji = "Pu" & Format(I + 1, "0") & "=" & Format2(-(LB.揚圧力G(DX(I))), "##0.000 ")
            FIG1.TextG(moji, Pt(2), AEC_ARROW.LeftArrow, 90, 70, True)
        Next I


    End Sub


    ''' <summary>
    ''' Combined-load diagram between DX(0) and DX(1), labelled P4 and P5 through I + 4.
    ''' </summary>
    Public Sub fcngLoad4(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)
        Dim I As Integer
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)

        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double

        For I = 0 To 2
            DX(I) = LB.compフーチング位置(I)
        Next

        Pt(0).x = DX(0)
        Pt(0).y = 0
        Pt(1).x = DX(1)
        Pt(1).y = 0
        Pt(2).x = DX(1)
        Pt(2).y = LB.フーチング合成荷重(DX(1), Draw荷重土圧)
        Pt(3).x = DX(0)
        Pt(3).y = LB.フーチング合成荷重(DX(0), Draw荷重土圧)
        FIG1.PolylineD(Pt, 4, True, 0, AEC_COLOR.Blue)

        For I = 0 To 1
            Pt(0).x = DX(I)
            Pt(0).y = 0
            FIG1.GraphPoint(Pt(0), Pt(1))
            Pt(2).x = Pt(1).x
            Pt(2).y = Pt(1).y
            ' The sign of LB.フーチング合成荷重 picks the arrow. A positive value draws from
            ' GraphRect.bottom with a LeftArrow label. Zero or a negative value, e.g. -2.0, draws
            ' from GraphRect.top with a RightArrow label.
            If LB.フーチング合成荷重(DX(I), Draw荷重土圧) > 0 Then
                Pt(3).x = Pt(1).x
                Pt(3).y = FIG1.GraphRect.bottom
                FIG1.LineYaG(Pt(3), Pt(2), 0)
                '地盤反力が下向きになると、文字の位置が変わるので
                moji = "P" & Format(I + 4, "0") & "=" & Format2(LB.フーチング合成荷重(DX(I), Draw荷重土圧), "##0.000 ")
                FIG1.TextG(moji, Pt(2), AEC_ARROW.LeftArrow, 90, 70, True)
            Else
                Pt(3).x = Pt(1).x
                Pt(3).y = FIG1.GraphRect.top
                FIG1.LineYaG(Pt(3), Pt(2), 0)
                '地盤反力が下向きになると、文字の位置が変わるので
                moji = "P" & Format(I + 4, "0") & "=" & Format2(LB.フーチング合成荷重(DX(I), Draw荷重土圧), "##0.000 ")
                FIG1.TextG(moji, Pt(2), AEC_ARROW.RightArrow, 90, 70, True)
            End If

        Next I

    End Sub

    ''' <summary>
    ''' Like fcngLoad2, but the positions come from Kjc.DX and the heights are -Kjc.D1, labelled D1
    ''' and D2.
    ''' </summary>
    Public Sub fcngLoad2G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)
        Dim I As Integer
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)

        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double
        For I = 0 To 1
            DX(I) = Kjc.DX(I)
        Next

        ' DataRect.top is halved, and bottom set to 0, only when top/2 exceeds -Kjc.D1(1) and top
        ' is positive. Unlike fcngLoad2, there is no second reduction rule.
        Select Case True
            Case DataRect.top / 2 > -Kjc.D1(1)
                Select Case DataRect.top - (DataRect.top / 2)
                    Case Is > 0
                        DataRect.top = DataRect.top - (DataRect.top / 2)
                        DataRect.bottom = 0
                    Case Else
                End Select
            Case Else
        End Select
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)

        Pt(0).x = DX(0)
        Pt(0).y = 0
        Pt(1).x = DX(1)
        Pt(1).y = 0
        Pt(2).x = DX(1)
        ' The heights are negated for drawing, but the labels print Kjc.D1 unnegated. A D1 of -1.5
        ' is therefore drawn at 1.5 and labelled with -1.5.
        Pt(2).y = -(Kjc.D1(1))
        Pt(3).x = DX(0)
        Pt(3).y = -(Kjc.D1(0))
        FIG1.PolylineD(Pt, 4, True, 0, AEC_COLOR.Blue)

        For I = 0 To 1
            Pt(0).x = DX(I)
            Pt(0).y = 0
            FIG1.GraphPoint(Pt(0), Pt(1))
            Pt(2).x = Pt(1).x
            Pt(2).y = Pt(1).y
            Pt(3).x = Pt(1).x
            Pt(3).y = Pt(1).y - 100
            FIG1.LineYaG(Pt(3), Pt(2), 0)
            moji = "D" & Format(I + 1, "0") & " " & Format2(Kjc.D1(I), "##0.000 ")
            FIG1.TextG(moji, Pt(2), AEC_ARROW.RightArrow, 90, 60, True)
        Next I

    End Sub

    ''' <summary>
    ''' Same diagram as fcngLoad1, with the dimension 30 units off the baseline and label prefixes
    ''' chosen by load case.
    ''' </summary>
    Public Sub fcngLoad1G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重)
        Dim I As Integer
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)

        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double
        For I = 0 To 2
            DX(I) = LB.compフーチング位置(I)
        Next

        DX(4) = LB.荷重地盤反力(2, Draw荷重土圧) 'ks


        '地盤反力
        If LB.荷重地盤反力(1, Draw荷重土圧) > (10 ^ (-10)) Then
            Pt(0).x = DX(0)
            Pt(0).y = 0
            Pt(1).x = DX(2)
            Pt(1).y = 0
            Pt(2).x = DX(2)
            Pt(2).y = LB.地盤反力(DX(2), Draw荷重土圧)
            Pt(3).x = DX(0)
            Pt(3).y = LB.地盤反力(DX(0), Draw荷重土圧)
            FIG1.PolylineD(Pt, 4, True, 0, AEC_COLOR.Blue)
        Else
            Pt(0).x = DX(0)
            Pt(0).y = 0
            Pt(1).x = DX(4)
            Pt(1).y = 0
            Pt(2).x = DX(0)
            Pt(2).y = LB.地盤反力(DX(0), Draw荷重土圧)
            FIG1.PolylineD(Pt, 3, True, 0, AEC_COLOR.Blue)
            moji = (Format2(DX(4), "#0.000"))
            FIG1.MeasureW(Pt(0), Pt(1), 30, moji, AEC_ARROW.FilledArrowR, 10 ^ (-10), 70)
        End If


        For I = 0 To 2
            Pt(0).x = DX(I)
            Pt(0).y = 0
            FIG1.GraphPoint(Pt(0), Pt(1))
            Pt(2).x = Pt(1).x
            Pt(2).y = FIG1.GraphRect.top
            Pt(3).x = Pt(1).x
            Pt(3).y = FIG1.GraphRect.bottom
            FIG1.LineYaG(Pt(3), Pt(2), 0)

            ' For the first two positions the prefix is "Do" under ekj常時 and "R'" under ekj地震時;
            ' e.g. I = 1 gives "Do2 ". The third position, and any other case, shows the value
            ' alone.
            If Draw荷重土圧 = LEnum.enm荷重.ekj常時 And I < 2 Then '2007/05/24 追加
                moji = "Do" & String.Format("{0,1:0}", I + 1) & " "
            ElseIf Draw荷重土圧 = LEnum.enm荷重.ekj地震時 And I < 2 Then
                moji = "R'" & String.Format("{0,1:0}", I + 1) & " "
            Else
                moji = ""
            End If
            moji &= Format2(LB.地盤反力(DX(I), Draw荷重土圧), "##0.000 ")
            FIG1.TextG(moji, Pt(2), AEC_ARROW.LeftArrow, 90, 60, True)
        Next I
    End Sub

    ''' <summary>
    ''' Draws Kjc.Pe (when Sptn = 0) or Kjc.Ps (any other Sptn) for column Ptn, between Kjc.DX(0)
    ''' and Kjc.DX(1).
    ''' </summary>
    Public Sub fcngLoad4G(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal Draw荷重土圧 As LEnum.enm荷重, ByVal Ptn As Integer, ByVal Sptn As Integer)
        Dim I As Integer
        Dim BFig As Double
        Dim moji As String
        Dim FIG1 As New CPrnGraph
        FIG1.SetFileNo(fno)
        FIG1.SetFrame(P0, G_Width, G_Height)
        FIG1.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)

        FIG1.Drawframe(False)

        Dim Pt(10) As CPoint
        For I = 0 To (Pt.Length - 1)
            Pt(I) = New CPoint
        Next

        '                ２分割３節点

        Dim DX(4) As Double
        For I = 0 To 1
            DX(I) = Kjc.DX(I)
        Next

        Pt(0).x = DX(0)
        Pt(0).y = 0
        Pt(1).x = DX(1)
        Pt(1).y = 0
        Pt(2).x = DX(1)
        ' IIf evaluates both Kjc.Pe and Kjc.Ps before choosing, so both must be readable at these
        ' indices.
        Pt(2).y = IIf(Sptn = 0, Kjc.Pe(1, Ptn), Kjc.Ps(1, Ptn))
        Pt(3).x = DX(0)
        Pt(3).y = IIf(Sptn = 0, Kjc.Pe(0, Ptn), Kjc.Ps(0, Ptn))
        FIG1.PolylineD(Pt, 4, True, 0, AEC_COLOR.Blue)

        ' When LB.FcgSsw is not 0, the loop also runs for I = 2, labelling a third position
        ' outside the polygon drawn above.
        For I = 0 To IIf(LB.FcgSsw = 0, 1, 2)
            BFig = IIf(Sptn = 0, Kjc.Pe(I, Ptn), Kjc.Ps(I, Ptn))

            Pt(0).x = Kjc.DX(I)
            Pt(0).y = 0
            FIG1.GraphPoint(Pt(0), Pt(2))
            Pt(0).x = Kjc.DX(I)
            Pt(0).y = BFig
            FIG1.GraphPoint(Pt(0), Pt(3))
            ' Taken together, these branches give "Pd" whenever Sptn = 0 and "Ps" otherwise,
            ' whatever Ptn is; e.g. Ptn = 1 with Sptn = 2 reaches the Else and yields "Ps".
            If Ptn = 0 And Sptn = 0 Then
                moji = "Pd" & Format(I + 1, "0")
            ElseIf Ptn = 0 And Sptn = 1 Then
                moji = "Ps" & Format(I + 1, "0")
            ElseIf Ptn = 1 And Sptn = 0 Then
                moji = "Pd" & Format(I + 1, "0")
            Else
                moji = IIf(Sptn = 0, "Pd", "Ps") & Format(I + 1, "0")
            End If
            ' Both branches draw the same line. The sign of BFig only chooses the text alignment
            ' code: 5 or 7 for positive values, 3 or 1 otherwise, with I = 1 taking the first of
            ' each pair.
            If (BFig > 0.0#) Then
                FIG1.LineYaG(Pt(3), Pt(2), 1)
                moji = moji & Format2(BFig, "###0.000 ")
                If (I = 1) Then
                    FIG1.TextG(moji, Pt(2), 5, 90, 60, False)
                Else
                    FIG1.TextG(moji, Pt(2), 7, 90, 60, False)
                End If
            Else
                FIG1.LineYaG(Pt(3), Pt(2), 1)
                moji = moji & Format2(BFig, "###0.000 ")
                If (I = 1) Then
                    FIG1.TextG(moji, Pt(2), 3, 90, 60, False)
                Else
                    FIG1.TextG(moji, Pt(2), 1, 90, 60, False)
                End If
            End If
        Next
    End Sub

#End Region '" 計算結果リスト＝フーチングに作用する分布荷重図 "

End Module
