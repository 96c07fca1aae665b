''' <summary>
''' Provides 2D geometry helpers over CPoint values: rotation about a centre, an in-place sort that
''' keeps one copy of each repeated value, the centroid of a point list, distance, linear
''' interpolation, and points placed along a segment by percentage or by distance. Every routine
''' except PointToPoint writes its result into a CPoint or array supplied by the caller instead of
''' returning it. LineWasPoint2 uses PointToPoint for the segment length. No state is kept between
''' calls, so they can be made in any order.
''' </summary>
Module Math01


    '---------------------------------------------------------
    ' ２次元平面で線分P1 P2 を回転

    Public Sub RotateG2(OutPos As CPoint, InPos As CPoint, rOffset As CPoint, Angle As Double)

        Dim rad As Double
        ' Angle is in degrees and is converted to radians for Math.Cos and Math.Sin.
        rad = Angle * Math.PI / 180.0 '180 / PI
        Dim p1 As Double
        Dim p2 As Double
        p1 = InPos.x - rOffset.x
        p2 = -(InPos.y - rOffset.y)
        Dim q1 As Double
        Dim q2 As Double
        q1 = p1 * Math.Cos(rad) - p2 * Math.Sin(rad)
        q2 = p1 * Math.Sin(rad) + p2 * Math.Cos(rad)
        ' All reads of InPos are done before OutPos is written, so the same object can be passed
        ' as both.
        OutPos.x = q1 + rOffset.x
        OutPos.y = -q2 + rOffset.y

    End Sub

    '---------------------------------------------------------
    ' Sub    SortSameDel
    '
    ' 機能   : 重複する数値の削除
    '
    ' 返り値 : なし
    '
    '　内容
    '        昇順ソート  aryData(0) < aryData(1) < ... < aryData(n-1)
    '    　　重複する数値は １つのみ残る
    Public Sub SortSameDel(aryData() As Double, ByRef rDataN As Integer, Optional sortFlag As Boolean = False)

        Dim j As Integer
        Dim i As Integer
        Dim wk As Double

        '２重ループで全てを　小⇒大にソート
        For j = 0 To rDataN - 1 - 1
            For i = j + 1 To rDataN - 1
                If sortFlag = False Then
                    If aryData(j) > aryData(i) Then
                        wk = aryData(j)
                        aryData(j) = aryData(i)
                        aryData(i) = wk
                    End If
                Else
                    If aryData(j) < aryData(i) Then
                        wk = aryData(j)
                        aryData(j) = aryData(i)
                        aryData(i) = wk
                    End If
                End If
            Next i
        Next j

        '重複している座標を削除
        For j = rDataN - 2 To 0 Step -1
            If aryData(j) = aryData(j + 1) Then
                For i = j To rDataN - 2
                    aryData(i) = aryData(i + 1)
                Next i
                rDataN = rDataN - 1
            End If
        Next j

    End Sub

    '--------------------------------------------------------------------
    ' 中心点を求める
    '
    Public Sub CenterPoint(aryPoint() As CPoint, rDataN As Integer, rPoint As CPoint)

        Dim Point As CPoint = New CPoint
        Dim i As Integer
        For i = 0 To rDataN - 1
            Point.x = Point.x + aryPoint(i).x
            Point.y = Point.y + aryPoint(i).y
        Next i

        ' If rDataN is zero the loop is skipped and the division is by zero.
        rPoint.x = Point.x / rDataN
        rPoint.y = Point.y / rDataN

    End Sub

    '---------------------------------------------------------
    ' 機能   : ２Ｄ平面上の２点から距離を求める
    '
    ' 引数   : (In)     Point1  座標１
    '          (In)     Point2  座標２
    Public Function PointToPoint(Point1 As CPoint, Point2 As CPoint) As Double

        Dim w As Double
        w = Math.Sqrt((Point1.x - Point2.x) ^ 2 + (Point1.y - Point2.y) ^ 2)
        PointToPoint = w

    End Function

    '---------------------------------------------------------
    ' Sub    直線補間
    '
    ' 機能   : X(Y)座標からY(X)座標を求める
    '
    ' 返り値 : なし
    '
    '　内容
    '　(Ｘ,Ｙ)座標の直線関係を求め Ｘ座標(Ｙ座標)からＹ座標(Ｘ座標)を求める
    Public Sub 直線補間(P1 As CPoint, P2 As CPoint, ByRef rtnP As CPoint)

        ' A rtnP.x of exactly 1.0E-10 marks x as the unknown, so x is solved from rtnP.y. Any
        ' other value solves y from rtnP.x. For example, P1(0,0), P2(10,20) and rtnP.x 5 give
        ' rtnP.y 10.
        If rtnP.x <> 1.0E-10 Then
            ' A zero-width segment divides by 1 to avoid division by zero.
            If P2.x - P1.x = 0 Then
                rtnP.y = P1.y + (P2.y - P1.y) * (rtnP.x - P1.x) / 1
            Else
                rtnP.y = P1.y + (P2.y - P1.y) * (rtnP.x - P1.x) / (P2.x - P1.x)
            End If
        Else
            ' A horizontal segment divides by 1 here, so x then moves by (P2.x-P1.x) per unit of y
            ' offset.
            If P2.y - P1.y = 0 Then
                rtnP.x = P1.x + (P2.x - P1.x) * (rtnP.y - P1.y) / 1
            Else
                rtnP.x = P1.x + (P2.x - P1.x) * (rtnP.y - P1.y) / (P2.y - P1.y)
            End If
        End If

    End Sub

    '---------------------------------------------------------
    ' Sub    直線上のポイント
    '
    ' 機能   : 直線端部から比率で求める
    '
    ' 返り値 : なし
    '
    '　内容
    '          Y
    '          |
    '          |           x P2(x2,y2)
    '          |   x rtnP
    '          |
    '          |x P1(x1,y1)
    '        O └────────────── x
    '
    '    Ratio  ◀────▶
    '           ◀───────▶100%
    '
    '   P1,P2は 適正な高さ
    Public Sub LineWasPoint1(P1 As CPoint, P2 As CPoint, Ratio As Double, rtnP As CPoint)

        ' Ratio is a percentage: 0 gives P1, 100 gives P2, and values outside 0–100 extrapolate.
        ' For example, P1(0,0), P2(10,0) and 25 give (2.5,0).
        rtnP.x = P1.x + (P2.x - P1.x) * Ratio / 100
        rtnP.y = P1.y + (P2.y - P1.y) * Ratio / 100

    End Sub

    '---------------------------------------------------------
    ' Sub    直線上のポイント
    '
    ' 機能   : P1 ∫ dist-- × P2
    '              dist--
    '          R1/R2 = dist / d
    Public Sub LineWasPoint2(P1 As CPoint, P2 As CPoint, dist As Double, rtnP As CPoint)

        Dim d As CPoint
        d = New CPoint

        d.x = P2.x - P1.x
        d.y = P2.y - P1.y
        Dim d0 As Double
        d0 = PointToPoint(P1, P2)
        ' Coincident points give no direction, so P1 is returned.
        If d0 = 0 Then
            rtnP.x = P1.x
            rtnP.y = P1.y
        Else
            ' The direction is scaled to unit length and then by dist. For example, P1(0,0),
            ' P2(3,4) and dist 10 give d0 5 and (6,8). A negative dist lands on the far side of
            ' P1.
            rtnP.x = P1.x + d.x * dist / d0
            rtnP.y = P1.y + d.y * dist / d0
        End If

    End Sub

End Module
