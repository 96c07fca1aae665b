''' <summary>
''' Turns drawing calls into one-line text plot records ("L" line, "Y" arrow, "K" text, "A" circle,
''' "P" arc) and writes them with PrintLine to the file number set by SetFileNo. There are two
''' coordinate spaces: data coordinates inside DataRect and graph coordinates inside GraphRect,
''' linked by ScaleX and ScaleY. Methods ending in D map their points through GraphPoint and then
''' call the matching G method, which formats and writes the record. Call SetFrame, then SetDataRect
''' (which computes the scales), then optionally GraphFrameAdjust or ScaleAdjust before drawing,
''' because every D method reads the current rectangles and scales.
''' </summary>
Public Class CPrnGraph
   ''' <summary>
   ''' Stays -1 until SetFileNo is called; -99 makes every record-writing G method write nothing,
   ''' and any other value is handed to PrintLine as an already open file number.
   ''' </summary>
   Private FileNo As Integer = -1
   Private mvarFontSize As Integer = 70
   Public ScaleXY As Double

   ''' <summary>
   ''' Graph units per data unit on each axis, set by CompScale and ScaleAdjust; the sign is kept
   ''' through ScaleAdjust, so an axis with a negative scale stays flipped.
   ''' </summary>
   Public ScaleX As Double, ScaleY As Double
   ''' <summary>
   ''' Frame in graph (output) units; only SetFrame writes it, and Drawframe and CompScale read it.
   ''' </summary>
   Public GraphRect As New CRect
   ''' <summary>
   ''' Window of data space mapped onto GraphRect; ScaleAdjust may move its edges so that it fits
   ''' the frame at the chosen scale.
   ''' </summary>
   Public DataRect As New CRect

   Public Sub New()
   End Sub

   Public Sub SetFileNo(ByVal qFileNo As Integer)
      FileNo = qFileNo
   End Sub

   Public ReadOnly Property GetFileNo()
      Get
         GetFileNo = FileNo
      End Get
   End Property

   Public Property FontSize() As Integer
      Get
         FontSize = mvarFontSize
      End Get
      Set(ByVal value As Integer)
         mvarFontSize = value
      End Set
   End Property

   ' ===========================================================================
   Public Sub GraphFrameAdjust(vAdjustType As Integer, ByVal rScale As Double)

      ' Zero keeps the scales SetDataRect computed. Otherwise the low three bits give
      ' ScaleAdjust's base position, and bit 8 chooses the given rScale (set) or a uniform scale
      ' taken from the smaller axis (clear). For example, 13 = 8 + 5 centres the window at rScale,
      ' and 5 centres it at the smaller scale.
      If vAdjustType <> 0 Then
         If vAdjustType And 8 Then
            ScaleAdjust(vAdjustType And 7, rScale)
         Else
            rScale = ScaleAdjust(vAdjustType And 7)
         End If
      End If
   End Sub
   ' ===========================================================================
   Public Sub SetFrame(ByVal OffsetPoint As CPoint, ByVal FrameWidth As Double, ByVal FrameHeight As Double)
      ' Only the frame is stored and no scale is recomputed, so SetFrame must come before
      ' SetDataRect, or CompScale must be called afterwards.
      GraphRect.left = OffsetPoint.x
      GraphRect.top = OffsetPoint.y
      GraphRect.rihght = OffsetPoint.x + FrameWidth
      GraphRect.bottom = OffsetPoint.y + FrameHeight
   End Sub
   ' ===========================================================================
   Public Sub SetDataRect(ByVal qLeft As Double, ByVal qTop As Double, ByVal qRight As Double, ByVal qBottom As Double)
      DataRect.left = qLeft
      DataRect.top = qTop
      DataRect.rihght = qRight
      DataRect.bottom = qBottom
      CompScale()
   End Sub
   ' ===========================================================================
   Public Sub CompScale()
      ' A zero extent gives a scale of 1 instead of dividing by zero; e.g. a GraphRect width of
      ' 1000 over a DataRect width of 500 gives ScaleX = 2.
      If DataRect.Width = 0 Then
         ScaleX = 1
      Else
         ScaleX = GraphRect.Width / DataRect.Width
      End If
      If DataRect.Height = 0 Then
         ScaleY = 1
      Else
         ScaleY = GraphRect.Height / DataRect.Height
      End If
   End Sub
   ' ===========================================================================
   Public Function ScaleAdjust(BasePos As Integer, Optional vScale As Double = 0) As Double
      ' Starts from freshly computed scales, so repeated calls do not compound an earlier
      ' adjustment.
      CompScale()
      ' With no scale given, both axes take the smaller magnitude with their own signs; e.g. a
      ' 1000 x 500 frame over a 100 x 100 window gives ScaleX 10 and ScaleY 5, and both become 5.
      If vScale = 0 Then
         CompScale()
         If Math.Abs(ScaleX) > Math.Abs(ScaleY) Then
            ScaleX = Math.Abs(ScaleY) * IIf(ScaleX > 0, 1, -1)
         Else
            ScaleY = Math.Abs(ScaleX) * IIf(ScaleY > 0, 1, -1)
         End If
      Else
         ' A given scale sets the magnitude on both axes, while each sign comes from the CompScale
         ' result.
         ScaleX = Math.Abs(vScale) * IIf(ScaleX > 0, 1, -1)
         ScaleY = Math.Abs(vScale) * IIf(ScaleY > 0, 1, -1)
      End If
      ' ChX and ChY hold how much the data extent must shrink (positive) or grow (negative) to
      ' fill the frame at the new scale; in the example above, ChX = 100 - 1000 / 5 = -100.
      Dim ChX As Double = DataRect.Width - (GraphRect.Width / ScaleX)
      Dim ChY As Double = DataRect.Height - (GraphRect.Height / ScaleY)
      ' BasePos chooses which edges of DataRect stay fixed while the opposite edges move; any
      ' value outside 1 to 5 changes the scales but leaves DataRect as it was.
      Select Case BasePos
         Case 1
            DataRect.rihght = DataRect.left + (GraphRect.Width / ScaleX)
            DataRect.top = DataRect.bottom - (GraphRect.Height / ScaleY)

         Case 4
            DataRect.left = DataRect.rihght - (GraphRect.Width / ScaleX)
            DataRect.top = DataRect.bottom - (GraphRect.Height / ScaleY)

         Case 2
            DataRect.rihght = DataRect.left + (GraphRect.Width / ScaleX)
            DataRect.bottom = DataRect.top + (GraphRect.Height / ScaleY)
         Case 3
            DataRect.left = DataRect.rihght - (GraphRect.Width / ScaleX)
            DataRect.bottom = DataRect.top + (GraphRect.Height / ScaleY)
         Case 5
            ' Half of the change goes to each side, so the centre stays put; with ChX = -100, left
            ' moves by -50 and right by +50.
            DataRect.left = DataRect.left + (ChX / 2)
            DataRect.rihght = DataRect.rihght - (ChX / 2)
            DataRect.top = DataRect.top + (ChY / 2)
            DataRect.bottom = DataRect.bottom - (ChY / 2)

      End Select
      ' CompScale is not rerun after DataRect is edited, so the adjusted scales hold until the
      ' next SetDataRect or CompScale.
      ScaleAdjust = Math.Abs(ScaleX)
   End Function
   ' ===========================================================================
   Public Sub Drawframe(Optional flag As Boolean = False)
      ' With the default False, nothing is drawn.
      If flag Then
         Dim p1 As New CPoint()
         Dim p2 As New CPoint()
         Dim p3 As New CPoint()
         Dim p4 As New CPoint()
         ' The corners are walked left-top, right-top, right-bottom, left-bottom and joined in
         ' graph units with line type 1 and width 1, so no data mapping applies.
         p1.x = GraphRect.left
         p1.y = GraphRect.top
         p3.x = GraphRect.rihght
         p3.y = GraphRect.bottom
         p2.x = p3.x
         p2.y = p1.y
         p4.x = p1.x
         p4.y = p3.y
         LineG(p1, p2, 1, 1)
         LineG(p2, p3, 1, 1)
         LineG(p3, p4, 1, 1)
         LineG(p4, p1, 1, 1)
      End If
   End Sub
   ' ===========================================================================
   Public Sub LineD2(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, Optional vLineType As Integer = 0, Optional vLineWidth As Integer = 1)
      Dim q1 As New CPoint
      Dim q2 As New CPoint
      q1.x = x1
      q1.y = y1
      q2.x = x2
      q2.y = y2

      LineD(q1, q2, vLineType, vLineWidth)

   End Sub
   ' ===========================================================================
   Public Sub LineD(ByVal StartPoint As CPoint, ByVal EndPoint As CPoint, Optional vLineType As Integer = 0, Optional vLineWidth As Integer = 1)
      ' Both endpoints are mapped into new points, so the caller's data points are only read.
      Dim q1 As New CPoint
      Dim q2 As New CPoint
      GraphPoint(StartPoint, q1)
      GraphPoint(EndPoint, q2)

      LineG(q1, q2, vLineType, vLineWidth)

   End Sub
   ' ===========================================================================
   Public Sub PolylineD(rPoint() As CPoint, ByVal point_N As Integer, Optional ByVal fClose As Boolean = False, Optional vLineType As Integer = 0, Optional vLineWidth As Integer = 1)
      Dim i As Integer
      ' Draws point_N - 1 segments, and none when point_N is below 2; fClose adds a segment from
      ' the last point back to the first, which needs point_N of at least 1.
      For i = 0 To point_N - 2
         LineD(rPoint(i), rPoint(i + 1), vLineType, vLineWidth)
      Next i
      If fClose Then
         LineD(rPoint(point_N - 1), rPoint(0), vLineType, vLineWidth)
      End If
   End Sub
   ' ===========================================================================
   Public Sub PolylineG(rPoint() As CPoint, ByVal point_N As Integer, Optional ByVal fClose As Boolean = False, Optional vLineType As Integer = 0, Optional vLineWidth As Integer = 1)
      Dim i As Integer
      ' Same walk as PolylineD, but the points are already graph coordinates and go straight to
      ' LineG.
      For i = 0 To point_N - 2
         LineG(rPoint(i), rPoint(i + 1), vLineType, vLineWidth)
      Next i
      If fClose Then
         LineG(rPoint(point_N - 1), rPoint(0), vLineType, vLineWidth)
      End If
   End Sub
   ' ===========================================================================
   Public Sub GraphPoint(ByVal vDataPoint As CPoint, ByVal rtnPoint As CPoint)
      ' Linear map from the DataRect origin to the GraphRect origin; e.g. GraphRect left 100 and
      ' top 200, DataRect left 0 and top 50, scales 2 and 2: data (10, 60) becomes (120, 220). The
      ' result is written into rtnPoint's fields, so the caller must pass an allocated point.
      Dim tmpX As Double = GraphRect.left + (vDataPoint.x - DataRect.left) * ScaleX
      Dim tmpY As Double = GraphRect.top + (vDataPoint.y - DataRect.top) * ScaleY
      rtnPoint.x = tmpX
      rtnPoint.y = tmpY
   End Sub
   ' ===========================================================================
   Public Function GraphX(ByVal vData As Double) As Double
      ' Only scales the value, with no origin offset, so it converts lengths rather than
      ' positions.
      GraphX = vData * (ScaleX)
   End Function
   ' ===========================================================================
   Public Function GraphY(ByVal vData As Double) As Double
      GraphY = vData * (ScaleY)
   End Function
   ' ===========================================================================
   Public Sub LineG2(x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer, Optional vLineType As Integer = 0, Optional vLineWidth As Integer = 1)
      Dim q1 As New CPoint
      Dim q2 As New CPoint
      q1.x = x1
      q1.y = y1
      q2.x = x2
      q2.y = y2

      LineG(q1, q2, vLineType, vLineWidth)
   End Sub
   ' ===========================================================================
   Public Sub LineG(ByVal StartPoint As CPoint, ByVal EndPoint As CPoint, Optional vLineType As Integer = 0, Optional vLineWidth As Integer = 1)
      Dim PrnStr As String
      ' -99 writes no record.
      If FileNo = -99 Then

      Else
         ' Layout is "L x1 y1 x2 y2 type width", with coordinates padded and rounded by Format;
         ' e.g. (12.6, 5) to (300, 40), type 0, width 1 gives "L 0013 0005 0300 0040 0 01".
         PrnStr = "L "
         PrnStr = PrnStr & Format(StartPoint.x, "0000")
         PrnStr = PrnStr & " " & Format(StartPoint.y, "0000")
         PrnStr = PrnStr & " " & Format(EndPoint.x, "0000")
         PrnStr = PrnStr & " " & Format(EndPoint.y, "0000")
         PrnStr = PrnStr & " " & Format(vLineType, "0")
         PrnStr = PrnStr & " " & Format(vLineWidth, "00")

         PrintLine(FileNo, PrnStr)
      End If
   End Sub
   ' ============================================================================
   Public Sub LineYaD(ByVal StartPoint As CPoint, ByVal EndPoint As CPoint, Optional ArrowType As Integer = 2)
      Dim q1 As New CPoint
      Dim q2 As New CPoint
      GraphPoint(StartPoint, q1)
      GraphPoint(EndPoint, q2)

      LineYaG(q1, q2, ArrowType)
   End Sub
   ' ============================================================================
   Public Sub LineYaG(ByVal StartPoint As CPoint, ByVal EndPoint As CPoint, Optional ArrowType As Integer = 2)
      Dim PrnStr As String
      If FileNo = -99 Then
         Exit Sub
      End If
      ' A zero-length arrow writes nothing.
      If StartPoint.x = EndPoint.x And StartPoint.y = EndPoint.y Then
         Exit Sub
      End If

      ' Spans shorter than 60 are written as a plain "L" record with type 0 and width 1 and no
      ' arrowhead; longer spans get a "Y" record with the fixed fields 30 and 20 followed by
      ' ArrowType, so the cut-off is twice the first fixed field.
      If Math.Sqrt((StartPoint.x - EndPoint.x) ^ 2 + (StartPoint.y - EndPoint.y) ^ 2) < 30 * 2 Then
         PrnStr = "L "
         PrnStr = PrnStr & Format(StartPoint.x, "0000")
         PrnStr = PrnStr & " " & Format(StartPoint.y, "0000")
         PrnStr = PrnStr & " " & Format(EndPoint.x, "0000")
         PrnStr = PrnStr & " " & Format(EndPoint.y, "0000")
         PrnStr = PrnStr & " " & "0"
         PrnStr = PrnStr & " " & "1"
      Else
         PrnStr = "Y "
         PrnStr = PrnStr & Format(StartPoint.x, "0000")
         PrnStr = PrnStr & " " & Format(StartPoint.y, "0000")
         PrnStr = PrnStr & " " & Format(EndPoint.x, "0000")
         PrnStr = PrnStr & " " & Format(EndPoint.y, "0000")
         PrnStr = PrnStr & " " & "30"
         PrnStr = PrnStr & " " & "20"
         PrnStr = PrnStr & " " & Format(ArrowType, "0")
      End If
      PrintLine(FileNo, PrnStr)
   End Sub
   ' ============================================================================
   ' =============================================================================
   Public Sub MaruNumD(ByVal vNum As Integer, ByVal vPoint As CPoint, Optional ByVal TxtSize As Integer = 70)
      ' Numbers 1 to 20 are drawn as the string MaruNum returns, centred (position type 0) on the
      ' point.
      If vNum > 0 And vNum <= 20 Then
         TextD(MaruNum(vNum), vPoint, 0, 0, TxtSize)
      Else
         ' Other numbers get a circle of radius TxtSize / 2 in graph units around the mapped point
         ' and a two-digit label inside it.
         Dim MyOval As New CPoint
         GraphPoint(vPoint, MyOval)
         CircleG(MyOval, TxtSize / 2)
         ' The label is smaller than the circle; e.g. TxtSize 70 gives CInt(70 / 1.3) = 54.
         TextD(Format(vNum, "00"), vPoint, 0, 0, CInt(TxtSize / 1.3))
      End If
   End Sub
   ' ============================================================================
   Public Sub TextD(ByVal vStr As String, ByVal vPoint As CPoint, Optional ByVal vPosType As Integer = 1, Optional ByVal vRotate As Double = 0, Optional ByVal TxtSize As Integer = 70, Optional ByVal UnderLine As Boolean = False, Optional ByVal OffX As Double = 0)
      Dim q1 As New CPoint
      GraphPoint(vPoint, q1)

      ' OffX is added after mapping, so it is in graph units and does not change with the scale.
      q1.x += OffX

      TextG(vStr, q1, vPosType, vRotate, TxtSize, UnderLine)
   End Sub
   ' ============================================================================
   Public Sub TextG(ByVal vStr As String, ByVal vPoint As CPoint, Optional ByVal vPosType As Integer = 1, Optional ByVal vRotate As Double = 0, Optional ByVal TxtSize As Integer = 70, Optional ByVal UnderLine As Boolean = False)
      Dim PrnStr As String
      Dim Hi As String, TxtLen As String
      If FileNo = -99 Then
         Exit Sub
      End If
      ' Hi is the text height, and TxtLen is TxtSize times Len2(vStr) divided by 2; e.g. TxtSize
      ' 70 with Len2 returning 4 gives 140.
      Hi = CStr(TxtSize)
      TxtLen = CStr((TxtSize * Len2(vStr)) / 2)

      Dim lu1 As New CPoint
      ' The position type shifts the anchor from vPoint: x by 0, -TxtLen / 2 or -TxtLen, and y by
      ' 0, +Hi / 2 or +Hi. Unlisted types act like 1, which adds no shift.
      Select Case vPosType
         Case 1
            lu1.x = vPoint.x
            lu1.y = vPoint.y

         Case 7
            lu1.x = vPoint.x - TxtLen
            lu1.y = vPoint.y
         Case 3
            lu1.x = vPoint.x
            lu1.y = vPoint.y + Hi
         Case 5
            lu1.x = vPoint.x - TxtLen
            lu1.y = vPoint.y + Hi
         Case 2
            lu1.x = vPoint.x
            lu1.y = vPoint.y + Hi / 2
         Case 6
            lu1.x = vPoint.x - TxtLen
            lu1.y = vPoint.y + Hi / 2
         Case 4
            lu1.x = vPoint.x - TxtLen / 2
            lu1.y = vPoint.y + Hi
         Case 8
            lu1.x = vPoint.x - TxtLen / 2
            lu1.y = vPoint.y
         ' Type 0 shifts both ways by half; with 70 and 140 the anchor moves x by -70 and y by
         ' +35.
         Case 0
            lu1.x = vPoint.x - TxtLen / 2
            lu1.y = vPoint.y + Hi / 2
         Case Else
            lu1.x = vPoint.x
            lu1.y = vPoint.y
      End Select

      Dim lu2 As New CPoint
      ' The shifted anchor, vPoint as the pivot and vRotate are passed to RotateG2, and lu2, not
      ' lu1, is what gets written.
      RotateG2(lu2, lu1, vPoint, vRotate)

      ' Layout is "K x y size size angle 1", with the angle formatted to three digits; e.g. 90
      ' becomes "090".
      PrnStr = "K "
      PrnStr = PrnStr & Format(lu2.x, "0000")
      PrnStr = PrnStr & " " & Format(lu2.y, "0000")
      PrnStr = PrnStr & " " & Format(TxtSize, "000")
      PrnStr = PrnStr & " " & Format(TxtSize, "000")
      PrnStr = PrnStr & " " & Format(vRotate, "000")
      PrnStr = PrnStr & " " & "1"
      PrintLine(FileNo, PrnStr)
      ' The string goes on its own line, so every K record takes two lines of the file.
      PrintLine(FileNo, vStr)

      ' The underline runs from the unrotated anchor lu1 to TxtLen further along x at the same y,
      ' goes through the same RotateG2 call as the text anchor, and is drawn with LineG's
      ' defaults.
      If UnderLine Then
         Dim Lu22 As New CPoint, Ru2 As New CPoint
         lu1.x = lu1.x
         Lu22.x = lu1.x + TxtLen
         Lu22.y = lu1.y
         RotateG2(lu2, lu1, vPoint, vRotate)
         RotateG2(Ru2, Lu22, vPoint, vRotate)

         Dim MyPoint(2) As CPoint
         For k As Integer = 0 To MyPoint.Length - 1
            MyPoint(k) = New CPoint()
         Next
         MyPoint(0).xy(lu2.x, lu2.y)
         MyPoint(1).xy(Ru2.x, Ru2.y)
         LineG(MyPoint(0), MyPoint(1))
      End If
   End Sub
   ' ============================================================================
   Public Sub CircleD(ByVal CenterPoint As CPoint, ByVal Radius As Double, Optional vLineWidth As Integer = 1)
      Dim q1 As New CPoint
      GraphPoint(CenterPoint, q1)

      Dim r_Ele As Double
      ' The radius is scaled by the geometric mean of the two scale magnitudes; e.g. ScaleX 4 and
      ' ScaleY 1 multiply it by 2, and it is exact only when the scales are equal, as after
      ' ScaleAdjust.
      r_Ele = Radius * Math.Sqrt(Math.Abs(ScaleX) * Math.Abs(ScaleY))

      CircleG(q1, r_Ele, vLineWidth)

   End Sub
   Public Sub CircleG(ByVal CenterPoint As CPoint, ByVal Radius As Double, Optional vLineWidth As Integer = 1)
      Dim PrnStr As String
      If FileNo = -99 Then
         Exit Sub
      End If
      ' Layout is "A cx cy radius width".
      PrnStr = "A "
      PrnStr = PrnStr & Format(CenterPoint.x, "0000")
      PrnStr = PrnStr & " " & Format(CenterPoint.y, "0000")
      PrnStr = PrnStr & " " & Format(Radius, "0000")
      PrnStr = PrnStr & " " & Format(vLineWidth, "00")

      PrintLine(FileNo, PrnStr)
   End Sub
   ' ============================================================================
   Public Sub CircularD(ByVal StartPoint As CPoint, ByVal CenterPoint As CPoint, ByVal EndPoint As CPoint, Optional vLineWidth As Integer = 1)
      Dim cR(3) As CPoint
      For k As Integer = 0 To cR.Length - 1
         cR(k) = New CPoint()
      Next
      ' All three arc points are mapped, so the centre and the ends stay consistent in graph
      ' space.
      GraphPoint(StartPoint, cR(0))
      GraphPoint(CenterPoint, cR(1))
      GraphPoint(EndPoint, cR(2))

      CircularG(cR(0), cR(1), cR(2), vLineWidth)
   End Sub
   ' =============================================================================
   '
   ' ============================================================================
   Public Sub CircularG(ByVal StartPoint As CPoint, ByVal CenterPoint As CPoint, ByVal EndPoint As CPoint, Optional vLineWidth As Integer = 1)
      Dim PrnStr As String
      If FileNo = -99 Then
         Exit Sub
      End If
      ' Layout is "P sx sy cx cy ex ey width", listing the start, centre and end.
      PrnStr = "P "
      PrnStr = PrnStr & Format(StartPoint.x, "0000")
      PrnStr = PrnStr & " " & Format(StartPoint.y, "0000")
      PrnStr = PrnStr & " " & Format(CenterPoint.x, "0000")
      PrnStr = PrnStr & " " & Format(CenterPoint.y, "0000")
      PrnStr = PrnStr & " " & Format(EndPoint.x, "0000")
      PrnStr = PrnStr & " " & Format(EndPoint.y, "0000")
      PrnStr = PrnStr & " " & Format(vLineWidth, "00")
      PrintLine(FileNo, PrnStr)
   End Sub
   ' ============================================================================
   '
   ' ============================================================================
   Function MeasureH(ByVal pos1 As CPoint, ByVal pos2 As CPoint, ByVal len1 As Integer, ByVal MeasStr As String, Optional ByVal PosType As Integer = 2, Optional ByVal PosX As Double = 0.0000000001, Optional ByVal TxtSize As Integer = 70)
      Dim vSub_Rtn
      Dim p(10) As CPoint
      Dim q(10) As CPoint
      Dim i As Integer, Jo As Integer
      Dim xx As Double, MojiStr As String

      For i = 0 To 10
         p(i) = New CPoint()
      Next

      For i = 0 To 10
         q(i) = New CPoint()
      Next

      ' The rest works in graph units: both points are mapped first, and len1, PosX and the
      ' extension offset Jo are all graph distances.
      GraphPoint(pos1, p(1))
      GraphPoint(pos2, p(2))

      ' The sign of len1 picks the side; e.g. x values of 100 and 300 with len1 = 50 give base x
      ' 300, Jo = 20 and a dimension line at x = 350.
      If len1 < 0 Then
         p(0).x = IIf(p(1).x < p(2).x, p(1).x, p(2).x)
         Jo = -20
      Else
         p(0).x = IIf(p(1).x > p(2).x, p(1).x, p(2).x)
         Jo = 20
      End If
      ' PosX left at its default of 1E-10 means none was given; any other PosX replaces the
      ' computed base x before len1 is added.
      xx = IIf(PosX = 0.0000000001, p(0).x, PosX) + len1

      ' Each extension line starts Jo beyond its point and ends Jo beyond the dimension line; in
      ' the example, from x 120 (or 320) to 370.
      For i = 1 To 2
         q(0).x = p(i).x + Jo
         q(0).y = p(i).y
         q(1).x = xx + Jo
         q(1).y = p(i).y
         LineG(q(0), q(1))
      Next

      q(0).x = xx
      q(0).y = IIf(p(1).y < p(2).y, p(1).y, p(2).y)
      q(1).x = xx
      q(1).y = IIf(p(1).y > p(2).y, p(1).y, p(2).y)
      q(2).x = xx
      q(2).y = (p(1).y + p(2).y) / 2

      ' A dimension line longer than 70 uses the default ArrowType 2; a shorter one is passed 3.
      If PointToPoint(q(0), q(1)) > 70 Then
         LineYaG(q(0), q(1))
      Else
         LineYaG(q(0), q(1), 3)
      End If

      MojiStr = Trim(MeasStr)
      ' The text is rotated 90 degrees and anchored at the middle (types 2 and 6), the lower end
      ' (1 and 7) or the upper end (3 and 5); any other PosType draws no text.
      Select Case PosType
         Case 2
            TextG(MojiStr, q(2), 8, 90, TxtSize)
         Case 6
            TextG(MojiStr, q(2), 4, 90, TxtSize)

         Case 1
            TextG(MojiStr, q(0), 7, 90, TxtSize)
         Case 7
            TextG(MojiStr, q(0), 5, 90, TxtSize)

         Case 3
            TextG(MojiStr, q(1), 1, 90, TxtSize)
         Case 5
            TextG(MojiStr, q(1), 3, 90, TxtSize)

      End Select
      ' Returns the base x before len1 is added, in graph units, which can be passed back as PosX
      ' to put another dimension on the same base.
      vSub_Rtn = IIf(PosX = 0.0000000001, p(0).x, PosX)

      MeasureH = vSub_Rtn
   End Function
   ' ============================================================================
   Function MeasureW(ByVal pos1 As CPoint, ByVal pos2 As CPoint, ByVal len1 As Integer, ByVal MeasStr As String, Optional ByVal PosType As Integer = 4, Optional ByVal PosY As Double = 0.0000000001, Optional ByVal TxtSize As Integer = 70)
      Dim vSub_Rtn
      Dim p(10) As CPoint
      Dim q(10) As CPoint
      Dim i As Integer, Jo As Integer
      Dim yy As Double, MojiStr As String

      For i = 0 To 10
         p(i) = New CPoint()
      Next

      For i = 0 To 10
         q(i) = New CPoint()
      Next

      GraphPoint(pos1, p(1))
      GraphPoint(pos2, p(2))

      ' Here positive len1 takes the smaller y with Jo = -20; e.g. y values of 400 and 500 with
      ' len1 = 60 give base 400 and a dimension line at y = 340.
      If len1 > 0 Then
         p(0).y = IIf(p(1).y < p(2).y, p(1).y, p(2).y)
         Jo = -20
      Else
         p(0).y = IIf(p(1).y > p(2).y, p(1).y, p(2).y)
         Jo = 20
      End If
      ' len1 is subtracted, so a positive value moves the line toward smaller y.
      yy = IIf(PosY = 0.0000000001, p(0).y, PosY) - len1

      For i = 1 To 2
         q(0).x = p(i).x
         q(0).y = p(i).y + Jo
         q(1).x = p(i).x
         q(1).y = yy + Jo
         LineG(q(0), q(1))
      Next

      q(0).x = IIf(p(1).x < p(2).x, p(1).x, p(2).x)
      q(0).y = yy
      q(1).x = IIf(p(1).x > p(2).x, p(1).x, p(2).x)
      q(1).y = yy
      q(2).x = (p(1).x + p(2).x) / 2
      q(2).y = yy

      If PointToPoint(q(0), q(1)) > 70 Then
         LineYaG(q(0), q(1))
      Else
         LineYaG(q(0), q(1), 3)
      End If

      MojiStr = Trim(MeasStr)
      ' Text stays horizontal; types 4 and 8 anchor at the middle, 1 and 3 at the smaller-x end,
      ' and 7 at the larger-x end, and any other value draws no text.
      Select Case PosType
         Case 4
            TextG(MojiStr, q(2), 8, 0, TxtSize)
         Case 8
            TextG(MojiStr, q(2), 4, 0, TxtSize)

         Case 1
            TextG(MojiStr, q(0), 5, 0, TxtSize)
         Case 3
            TextG(MojiStr, q(0), 7, 0, TxtSize)

         Case 7
            TextG(MojiStr, q(1), 3, 0, TxtSize)
      End Select
      ' Returns the base y before len1 is subtracted, in graph units.
      vSub_Rtn = IIf(PosY = 0.0000000001, p(0).y, PosY)
      MeasureW = vSub_Rtn
   End Function
   ' MeasureO=====================================================================


   Function MeasureO(ByVal pos1 As CPoint, ByVal pos2 As CPoint, ByVal len1 As Integer, ByVal MeasStr As String, Optional ByVal PosType As Integer = 4)

      Dim p(30) As CPoint
      Dim q(10) As CPoint
      Dim i As Integer, Jo As Integer
      Dim radK As Double
      Dim MojiStr As String

      For i = 0 To 30
         p(i) = New CPoint()
      Next

      For i = 0 To 10
         q(i) = New CPoint()
      Next

      ' Jo is fixed here; the side the offsets fall on follows from the sign of len1 and the
      ' rotation.
      Jo = 20

      ' The angle in degrees comes from the data points, so it lies between -90 and 90; a vertical
      ' pair takes 90 to avoid dividing by zero.
      If pos2.x = pos1.x Then
         radK = 90.0
      Else
         radK = (Math.Atan((pos2.y - pos1.y) / (pos2.x - pos1.x))) * 180 / Math.PI
      End If

      GraphPoint(pos1, p(1))
      GraphPoint(pos2, p(2))
      ' p(9) is scratch: each mapped point is offset in y by Jo, Jo + len1 and len1, and each
      ' offset goes to RotateG2 about that point by radK. 11 and 21 start the extension lines, 12
      ' and 22 end them, and 13 and 23 are the dimension-line ends.
      p(9).xy(p(1).x, p(1).y - Jo)
      RotateG2(p(11), p(9), p(1), radK)
      p(9).xy(p(1).x, p(1).y - Jo - len1)
      RotateG2(p(12), p(9), p(1), radK)
      p(9).xy(p(1).x, p(1).y - len1)
      RotateG2(p(13), p(9), p(1), radK)
      p(9).xy(p(2).x, p(2).y - Jo)
      RotateG2(p(21), p(9), p(2), radK)
      p(9).xy(p(2).x, p(2).y - Jo - len1)
      RotateG2(p(22), p(9), p(2), radK)
      p(9).xy(p(2).x, p(2).y - len1)
      RotateG2(p(23), p(9), p(2), radK)

      q(0).x = p(13).x
      q(0).y = p(13).y
      q(1).x = p(23).x
      q(1).y = p(23).y
      ' p(30) comes from CenterPoint over the two dimension-line ends and anchors text types 4 and
      ' 8.
      CenterPoint(q, 2, p(30))


      For i = 1 To 2
         ' i = 1 draws p(11) to p(12) and i = 2 draws p(21) to p(22).
         LineG(p(1 + 10 * i), p(2 + 10 * i))
      Next

      ' The arrow choice is measured between the extension starts p(11) and p(21), not between the
      ' arrow ends.
      If PointToPoint(p(11), p(21)) > 70 Then
         LineYaG(p(13), p(23))
      Else
         LineYaG(p(13), p(23), 3)
      End If

      MojiStr = Trim(MeasStr)
      ' The text is rotated by radK at TextG's default size, since MeasureO takes no TxtSize.
      Select Case PosType
         Case 4
            TextG(MojiStr, p(30), 8, radK)
         Case 8
            TextG(MojiStr, p(30), 4, radK)
         Case 1
            TextG(MojiStr, p(13), 5, radK)
         Case 3
            TextG(MojiStr, p(13), 7, radK)
         Case 7
            TextG(MojiStr, p(23), 3, radK)
      End Select

   End Function
End Class

' 作図ライブラリの線種・色・位置の指定（mdlFigure40/41）
' AEC_COLOR は PolylineD の線幅と LineYaD の矢印種類に、AEC_ARROW は MeasureW/MeasureH/TextG の位置種類に渡る
Public Enum AEC_PEN
    ''' <summary>
    ''' 0 matches LineG's default vLineType and the type LineYaG writes for short arrows.
    ''' </summary>
    SOLID = 0
End Enum
Public Enum AEC_COLOR
    Black = 1
    Red = 2
    Blue = 3
End Enum
Public Enum AEC_ARROW
    ''' <summary>
    ''' 2 is LineYaG's default ArrowType, and the three Measure functions pass 3 for dimension lines
    ''' of 70 or less.
    ''' </summary>
    RightArrow = 2
    FilledArrowR = 3
    FilledArrow = 4
    LeftArrow = 6
End Enum
