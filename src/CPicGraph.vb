''' <summary>
''' Maps data coordinates onto a rectangle of a System.Drawing.Graphics surface and draws lines,
''' polylines and text there. SetFrame fixes GraphRect, the target area in drawing units.
''' SetDataRect then records the data extents in DataRect and derives ScaleX and ScaleY from the
''' current frame, so SetFrame must come first. GraphFrameAdjust or ScaleAdjust may afterwards
''' equalise the two scales and resize DataRect to match. Each method ending in D converts its
''' points through GraphPoint and passes them to its G counterpart, which works directly in drawing
''' units.
''' </summary>
Public Class CPicGraph
    Dim PrintR As New CRotator
    Dim Paint As New CPaint
    Dim PicBox As System.Windows.Forms.PictureBox
    Dim mvarFontSize As Integer = 9

    ''' <summary>
    ''' Drawing units per data unit; a negative value mirrors that axis.
    ''' </summary>
    Public ScaleXY As Double
    Public ScaleX As Double
    Public ScaleY As Double


    Public GraphRect As New CRect
    Public DataRect As New CRect
    Public Sub SetPicBox(ByVal qPicBox As System.Windows.Forms.PictureBox)
        PicBox = qPicBox
    End Sub
    Public Property FontSize() As Integer
        Get
            FontSize = mvarFontSize
        End Get
        Set(ByVal Value As Integer)
            mvarFontSize = Value
        End Set
    End Property

    ''' <summary>
    ''' vAdjustType 0 leaves the scales alone. Bit &amp;H8 imposes rScale as the scale, and the low
    ''' three bits pick the anchor for ScaleAdjust; e.g. &amp;HD (13) gives a fixed scale anchored
    ''' at 5, the centre.
    ''' </summary>
    Public Sub GraphFrameAdjust(ByVal vAdjustType As Integer, ByVal rScale As Double)
        If vAdjustType = 0 Then
            Exit Sub
        End If

        If vAdjustType And &H8 Then '図スケールを優先する
            ScaleAdjust(vAdjustType And &H7, rScale)
            Exit Sub
        End If

        rScale = ScaleAdjust(vAdjustType And &H7)
    End Sub
    ''' <summary>
    ''' Stores the frame as corner coordinates without recomputing the scales, so SetDataRect or
    ''' CompScale must follow.
    ''' </summary>
    Public Sub SetFrame(ByVal OffsetPoint As CPoint, ByVal FrameWidth As Double, ByVal FrameHeight As Double)
        GraphRect.left = OffsetPoint.x
        GraphRect.top = OffsetPoint.y
        GraphRect.rihght = OffsetPoint.x + FrameWidth
        GraphRect.bottom = OffsetPoint.y + FrameHeight
    End Sub
    ''' <summary>
    ''' Setting the data extents recomputes ScaleX and ScaleY from whatever GraphRect holds now.
    ''' </summary>
    Public Sub SetDataRect(ByVal qLeft As Double, ByVal qTop As Double, ByVal qRight As Double, ByVal qBottom As Double)
        DataRect.left = qLeft
        DataRect.top = qTop
        DataRect.rihght = qRight
        DataRect.bottom = qBottom

        CompScale()
    End Sub
    Public Sub CompScale()
        ' Frame size divided by data size, per axis. A zero data width or height falls back to
        ' scale 1 rather than dividing by zero, and the sign follows the signs of the two extents.
        If DataRect.Width <> 0 Then
            ScaleX = GraphRect.Width / DataRect.Width
        Else
            ScaleX = 1.0#
        End If

        If DataRect.Height <> 0 Then
            ScaleY = GraphRect.Height / DataRect.Height
        Else
            ScaleY = 1
        End If
    End Sub
    Public Function ScaleAdjust(ByVal BasePos As Integer, Optional ByVal vScale As Double = 0) As Double
        Dim qDataWidth As Double
        Dim qDataHeight As Double

        CompScale()

        ' With no scale requested, the larger absolute scale is cut to the smaller one, so a data
        ' unit has the same length on both axes and all the data still fits. For example, ScaleX =
        ' 4 and ScaleY = -2 become 2 and -2. Signs are kept, so any axis flip survives.
        If vScale = 0 Then
            CompScale()
            If Math.Abs(ScaleX) > Math.Abs(ScaleY) Then
                ScaleX = Math.Abs(ScaleY) * IIf(ScaleX > 0, 1, -1)
            Else
                ScaleY = Math.Abs(ScaleX) * IIf(ScaleY > 0, 1, -1)
            End If
        Else
            ' A requested scale replaces both magnitudes, again keeping each axis's sign.
            ScaleX = Math.Abs(vScale) * IIf(ScaleX > 0, 1, -1)
            ScaleY = Math.Abs(vScale) * IIf(ScaleY > 0, 1, -1)
        End If

        ' Current data extent minus the extent the frame shows at the new scale; only the centre
        ' case uses it, splitting it evenly between opposite sides.
        qDataWidth = DataRect.Width - GraphRect.Width() / ScaleX
        qDataHeight = DataRect.Height - GraphRect.Height() / ScaleY

        ' Each case keeps two edges and moves the others so the frame covers exactly frame size
        ' divided by scale: 1 keeps left and bottom, 4 right and bottom, 2 left and top, 3 right
        ' and top. Other values leave DataRect as is. In case 5, data width 100, frame width 400
        ' and ScaleX 2 give qDataWidth = -100, so left and right each move out by 50.
        Select Case BasePos
            Case 1  '左上
                DataRect.rihght = DataRect.left + GraphRect.Width() / ScaleX
                DataRect.top = DataRect.bottom - GraphRect.Height() / ScaleY
            Case 4  '右上
                DataRect.left = DataRect.rihght - GraphRect.Width() / ScaleX
                DataRect.top = DataRect.bottom - GraphRect.Height() / ScaleY
            Case 2  '左下
                DataRect.rihght = DataRect.left + GraphRect.Width() / ScaleX
                DataRect.bottom = DataRect.top + GraphRect.Height() / ScaleY
            Case 3  '右下
                DataRect.left = DataRect.rihght - GraphRect.Width() / ScaleX
                DataRect.bottom = DataRect.top + GraphRect.Height() / ScaleY
            Case 5  '中央
                DataRect.left = DataRect.left + qDataWidth / 2
                DataRect.rihght = DataRect.rihght - qDataWidth / 2
                DataRect.top = DataRect.top + qDataHeight / 2
                DataRect.bottom = DataRect.bottom - qDataHeight / 2
        End Select

        ScaleAdjust = Math.Abs(ScaleX)
    End Function

    'データ座標 枠 描画
    Public Sub Drawframe(ByRef rPic As System.Drawing.Graphics, Optional ByVal flag As Boolean = False)
        ' Outlines GraphRect in drawing units only when flag is True; with the default nothing is
        ' drawn.
        If flag = True Then
            Dim P11 As New CPoint, P12 As New CPoint
            Dim P21 As New CPoint, P22 As New CPoint

            P11.x = GraphRect.left : P11.y = GraphRect.top
            P21.x = GraphRect.rihght : P21.y = GraphRect.bottom
            P12.x = P21.x : P12.y = P11.y

            P22.x = P11.x : P22.y = P21.y

            LineG(rPic, P11, P12, 1)
            LineG(rPic, P12, P21, 1)
            LineG(rPic, P21, P22, 1)
            LineG(rPic, P22, P11, 1)
        End If
    End Sub

    Public Sub LineD2(ByRef rPic As System.Drawing.Graphics, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, Optional ByVal vLineType As Integer = 0, Optional ByVal vLineColor As System.Drawing.Color = Nothing)
        Dim P1 As New CPoint
        Dim P2 As New CPoint
        P1.x = x1 : P1.y = y1
        P2.x = x2 : P2.y = y2
        ' An omitted color (the default Color value) becomes the dark gray InttoColor(1), not
        ' LineG's light default.
        If vLineColor = Nothing Then vLineColor = InttoColor(1)
        LineD(rPic, P1, P2, vLineType, vLineColor)
    End Sub
    '二次元線 データ座標 描画
    Public Sub LineD(ByRef rPic As System.Drawing.Graphics, ByVal StartPoint As CPoint,
                                     ByVal EndPoint As CPoint,
                                     Optional ByVal vLineType As Integer = 0,
                                     Optional ByVal vLineColor As System.Drawing.Color = Nothing)
        Dim P1 As New CPoint
        Dim P2 As New CPoint
        ' Both ends go through GraphPoint, so the line's position depends on DataRect, GraphRect
        ' and the current scales.
        GraphPoint(StartPoint, P1)
        GraphPoint(EndPoint, P2)
        If vLineColor = Nothing Then vLineColor = InttoColor(1)
        LineG(rPic, P1, P2, vLineType, vLineColor)
    End Sub
    'ポリ線 データ座標 描画
    Public Sub PolylineD(ByRef rPic As System.Drawing.Graphics,
                                    ByVal rPoint() As CPoint,
                                    ByVal point_N As Integer,
                                    Optional ByVal fClose As Boolean = False,
                                    Optional ByVal vLineType As Integer = 0,
                                    Optional ByVal vLineColor As System.Drawing.Color = Nothing,
                                    Optional ByVal vPaintColor As System.Drawing.Color = Nothing)
        Dim p2 As Integer
        ' Holds at most 101 converted points, so point_N must not exceed 101; only the first
        ' point_N entries are converted and drawn.
        Dim dPoint(100) As CPoint

        For p2 = 0 To dPoint.Length - 1
            dPoint(p2) = New CPoint()
        Next

        If vLineColor = Nothing Then vLineColor = InttoColor(1)

        '位置変換
        For p2 = 0 To (point_N - 1)
            GraphPoint(rPoint(p2), dPoint(p2))
        Next

        PolylineG(rPic, dPoint, point_N, fClose, vLineType, vLineColor, vPaintColor)
    End Sub
    'ポリ線 図座標 描画
    Public Sub PolylineG(ByRef rPic As System.Drawing.Graphics,
                                    ByVal rPoint() As CPoint,
                                    ByVal point_N As Integer,
                                    Optional ByVal fClose As Boolean = False,
                                    Optional ByVal vLineType As Integer = 0,
                                    Optional ByVal vLineColor As System.Drawing.Color = Nothing,
                                    Optional ByVal vPaintColor As System.Drawing.Color = Nothing)
        Dim p2 As Integer

        If vLineColor = Nothing Then vLineColor = InttoColor(1)

        '図形の塗りつぶし処理
        If fClose Then
            If vPaintColor <> Nothing Then
                Dim SolidBrush As New System.Drawing.SolidBrush(vPaintColor)
                Dim Points(point_N - 1) As System.Drawing.PointF

                For p2 = 0 To (point_N - 1)
                    Points(p2).X = CSng(rPoint(p2).x)
                    Points(p2).Y = CSng(rPoint(p2).y)
                Next

                rPic.FillPolygon(SolidBrush, Points)
                SolidBrush.Dispose()
            End If
        End If

        ' Joins consecutive points; a point_N of 1 draws no segment here, and fClose adds the edge
        ' from the last point back to the first.
        For p2 = 0 To (point_N - 2)
            LineG(rPic, rPoint(p2), rPoint(p2 + 1), vLineType, vLineColor)
        Next
        If fClose Then LineG(rPic, rPoint(point_N - 1), rPoint(0), vLineType, vLineColor)
    End Sub
    'データ座標を図座標に変換する
    Public Sub GraphPoint(ByVal vDataPoint As CPoint, ByVal rtnPoint As CPoint)
        Dim qRtn1 As Double, qRtn2 As Double

        ' Offset from the DataRect origin times scale, added to the GraphRect origin, and written
        ' into rtnPoint rather than returned; e.g. GraphRect.left 10, DataRect.left 0, ScaleX 2
        ' and x = 5 give 20.
        qRtn1 = GraphRect.left + (vDataPoint.x - DataRect.left) * ScaleX
        qRtn2 = GraphRect.top + (vDataPoint.y - DataRect.top) * ScaleY
        rtnPoint.x = qRtn1
        rtnPoint.y = qRtn2
    End Sub
    'データ座標系長さを図座標系長さに変換する
    Public Function GraphX(ByVal vData As Double) As Double
        ' Converts a length, not a position, so there is no origin offset, and the result is
        ' negative when the scale is.
        GraphX = vData * ScaleX
    End Function

    Public Function GraphY(ByVal vData As Double) As Double
        GraphY = vData * ScaleY
    End Function

    Public Sub LineG2(ByRef rPic As System.Drawing.Graphics, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, Optional ByVal vLineType As Integer = 0, Optional ByVal vLineColor As System.Drawing.Color = Nothing)
        Dim P1 As New CPoint
        Dim P2 As New CPoint

        P1.x = x1 : P1.y = y1
        P2.x = x2 : P2.y = y2
        ' Drawing-unit form taking integers; its default color is the light gray InttoColor(5).
        If vLineColor = Nothing Then vLineColor = InttoColor(5)
        LineG(rPic, P1, P2, vLineType, vLineColor)
    End Sub
    '二次元線 図座標 描画
    Public Sub LineG(ByRef rPic As System.Drawing.Graphics, ByVal StartPoint As CPoint,
                                     ByVal EndPoint As CPoint,
                                     Optional ByVal vLineType As Integer = 0,
                                     Optional ByVal vLineColor As System.Drawing.Color = Nothing)
        Dim lc As System.Drawing.Color

        If vLineColor = Nothing Then
            lc = InttoColor(5)
        Else
            lc = vLineColor
        End If

        ' Uses a pen of width 1. Line types 0 to 4 pick the dash style, and any other value draws
        ' solid. CInt rounds coordinates with half values going to the even integer.
        Dim Pen1 As New System.Drawing.Pen(lc, 1)

        Select Case vLineType
            Case 0
                Pen1.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
            Case 1
                Pen1.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            Case 2
                Pen1.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
            Case 3
                Pen1.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
            Case 4
                Pen1.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
            Case Else
                Pen1.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        End Select
        rPic.DrawLine(Pen1, CInt(StartPoint.x), CInt(StartPoint.y), CInt(EndPoint.x), CInt(EndPoint.y))
        Pen1.Dispose()

    End Sub
    '文字 データ座標 描画
    Public Sub TextD(ByRef rPic As System.Drawing.Graphics, ByVal vStr As String,
                                    ByVal vPoint As CPoint,
                                    Optional ByVal vPosType As Integer = 1,
                                    Optional ByVal vRotate As Double = 0.0#,
                                    Optional ByVal TxtSize As Integer = 9,
                                    Optional ByVal UnderLine As Boolean = False,
                                    Optional ByVal OffX As Double = 0.0#
                                    )
        Dim qPoint As New CPoint

        GraphPoint(vPoint, qPoint)
        ' OffX shifts the converted point in drawing units, after scaling, so it does not change
        ' with the data scale.
        qPoint.x = qPoint.x + OffX
        TextG(rPic, vStr, qPoint, vPosType, vRotate, TxtSize, UnderLine)
    End Sub
    '文字 図座標 描画
    Public Sub TextG(ByRef rPic As System.Drawing.Graphics, ByVal vStr As String,
                                    ByVal vPoint As CPoint,
                                    Optional ByVal vPosType As Integer = 1,
                                    Optional ByVal vRotate As Double = 0.0#,
                                    Optional ByVal TxtSize As Integer = 9,
                                    Optional ByVal UnderLine As Boolean = False)

        Dim rtnPoint As New CPoint
        Dim wPoint As CPoint

        ' The measured text size drives the anchor arithmetic below, so this font must match the
        ' one DrawString uses.
        Dim Font1 As New System.Drawing.Font("Arial", TxtSize)
        Dim SizeF1 As System.Drawing.SizeF = rPic.MeasureString(vStr, Font1)
        Dim qW As Single = SizeF1.Width
        Dim qH As Single = SizeF1.Height

        ' vPosType picks which point of the text box sits on vPoint, and rtnPoint receives the
        ' box's top-left corner. Case 1 puts vPoint at the box's bottom-left and case 0 at its
        ' centre; unknown values act like case 1.
        Select Case vPosType
            Case 1  '左上
                rtnPoint.x = vPoint.x
                rtnPoint.y = vPoint.y - qH
            Case 7  '右上
                rtnPoint.x = vPoint.x - qW
                rtnPoint.y = vPoint.y - qH
            Case 3  '左下
                rtnPoint.x = vPoint.x
                rtnPoint.y = vPoint.y
            Case 5  '右下
                rtnPoint.x = vPoint.x - qW
                rtnPoint.y = vPoint.y
            Case 2  '左中央
                rtnPoint.x = vPoint.x
                rtnPoint.y = vPoint.y - qH / 2
            Case 6  '右中央
                rtnPoint.x = vPoint.x - qW
                rtnPoint.y = vPoint.y - qH / 2
            Case 4  '下中央
                rtnPoint.x = vPoint.x - qW / 2
                rtnPoint.y = vPoint.y
            Case 8  '上中央
                rtnPoint.x = vPoint.x - qW / 2
                rtnPoint.y = vPoint.y - qH

            Case 0
                rtnPoint.x = vPoint.x - qW / 2
                rtnPoint.y = vPoint.y - qH / 2

            Case Else
                rtnPoint.x = vPoint.x
                rtnPoint.y = vPoint.y - qH

        End Select
        wPoint = New CPoint
        ' The corner, vPoint and the angle go to RotateG2, and its result wPoint is where drawing
        ' starts.
        RotateG2(wPoint, rtnPoint, vPoint, vRotate)

        ' The surface is moved to wPoint and turned by -vRotate degrees so the string draws at its
        ' own origin. ResetTransform then clears every transform on rPic, including any the caller
        ' had set.
        rPic.TranslateTransform(wPoint.x, wPoint.y)
        rPic.RotateTransform(-vRotate)
        ' Text is always drawn with a white brush, regardless of any line color.
        rPic.DrawString(vStr, Font1, System.Drawing.Brushes.White, 0, 0)
        rPic.ResetTransform()

        If UnderLine Then
            Dim p1 As New CPoint
            Dim p2 As New CPoint
            Dim rp(2) As CPoint
            Dim p3 As Integer

            rtnPoint.x = rtnPoint.x
            ' The underline runs along the bottom edge of the text box, from its left end to p1 qW
            ' to the right, and both ends pass through RotateG2 like the text corner.
            rtnPoint.y = rtnPoint.y + qH

            p1.x = rtnPoint.x + qW
            p1.y = rtnPoint.y

            RotateG2(wPoint, rtnPoint, vPoint, vRotate)
            RotateG2(p2, p1, vPoint, vRotate)

            For p3 = 0 To rp.Length - 1
                rp(p3) = New CPoint
            Next

            rp(0).xy(wPoint.x, wPoint.y)
            rp(1).xy(p2.x, p2.y)

            ' Drawn with LineG's default light gray, solid style.
            LineG(rPic, rp(0), rp(1))
        End If

        Font1.Dispose()
    End Sub
    '円 データ座標
    Public Sub CircleD(ByVal rPic As System.Windows.Forms.PictureBox,
                                    ByVal CenterPoint As CPoint,
                                    ByVal Radius As Double,
                                    Optional ByVal vLineColor As Long = 1)
        Dim w1 As New CPoint
        Dim w2 As Double

        GraphPoint(CenterPoint, w1)
        ' A circle keeps one radius, so the data radius is scaled by the geometric mean of both
        ' absolute scales; ScaleX 2 and ScaleY -8 give a factor of 4.
        w2 = Radius * Math.Sqrt(Math.Abs(ScaleX) * Math.Abs(ScaleY))
        CircleG(rPic, w1, w2, vLineColor)
    End Sub
    '円 図座標
    Public Sub CircleG(ByVal rPic As System.Windows.Forms.PictureBox,
                                    ByVal CenterPoint As CPoint,
                                    ByVal Radius As Double,
                                    Optional ByVal vLineColor As Long = 1)
        Dim qCmd As String

        ' Puts the centre and radius into four-digit zero-padded fields and the color into two
        ' digits, after the letter A.
        qCmd = "A " & Format$(CenterPoint.x, "0000") _
               & " " & Format$(CenterPoint.y, "0000") _
               & " " & Format$(Radius, "0000") _
               & " " & Format$(vLineColor, "00")
    End Sub
    '円弧 データ座標
    Public Sub CircularD(ByVal rPic As System.Windows.Forms.PictureBox,
                                    ByVal StartPoint As CPoint,
                                    ByVal CenterPoint As CPoint,
                                    ByVal EndPoint As CPoint,
                                    Optional ByVal vLineColor As Long = 1)
        Dim Points(3) As CPoint
        Dim p2 As Integer

        For p2 = 0 To Points.Length - 1
            Points(p2) = New CPoint()
        Next

        ' Start, centre and end are each converted with GraphPoint before CircularG receives them.
        GraphPoint(StartPoint, Points(0))
        GraphPoint(CenterPoint, Points(1))
        GraphPoint(EndPoint, Points(2))

        CircularG(rPic, Points(0), Points(1), Points(2), vLineColor)
    End Sub
    '円弧 図座標
    Public Sub CircularG(ByVal rPic As System.Windows.Forms.PictureBox,
                                    ByVal StartPoint As CPoint,
                                    ByVal CenterPoint As CPoint,
                                    ByVal EndPoint As CPoint,
                                    Optional ByVal vLineColor As Long = 1)
        Dim qCmd As String

        ' Same field layout as CircleG after the letter P: start, centre and end coordinates, then
        ' the color.
        qCmd = "P " & Format$(StartPoint.x, "0000") _
                 & " " & Format$(StartPoint.y, "0000") _
                 & " " & Format$(CenterPoint.x, "0000") _
                 & " " & Format$(CenterPoint.y, "0000") _
                 & " " & Format$(EndPoint.x, "0000") _
                 & " " & Format$(EndPoint.y, "0000") _
                 & " " & Format$(vLineColor, "00")
    End Sub

    Public Function InttoColor(ByVal vLineColor As Integer) As System.Drawing.Color
        ' Gray level vLineColor * 50 on all three channels. Color.FromArgb throws for components
        ' outside 0 to 255, so only values 0 to 5 work; 1 gives 50 and 5 gives 250.
        InttoColor = System.Drawing.Color.FromArgb(vLineColor * 50, vLineColor * 50, vLineColor * 50)
    End Function

End Class
