' Draws three views of one block onto a CPrnGraph print surface: one whose data area spans 全巾 by
' 全高さ, one over a caller-given rectangle whose x runs along 全奥行, and one whose x spans 全奥行 and y
' spans 全巾. Each routine makes its own CPrnGraph and calls SetFileNo, SetFrame, SetDataRect,
' GraphFrameAdjust and Drawframe in that order before any drawing. All geometry is read from the
' shared LB arrays (寸法, 寸法2, 吊筋, 形状標高, 潮位), so those must be filled first. Bits in vDrawFlag
' switch on optional layers such as 寸法 and 吊筋, and the module field cmnScale feeds every
' GraphFrameAdjust call.
Option Strict Off
Option Explicit On

Module mdlFigure02
    ''' <summary>
    ''' Module-level and passed to GraphFrameAdjust in all three routines, so the scale value it
    ''' carries is shared between the views rather than kept per drawing.
    ''' </summary>
    Dim cmnScale As Double
    ''' <summary>
    ''' Draws the 全巾 × 全高さ view: a closed outer rectangle, two mirrored inner outlines left and
    ''' right of a central 扶壁厚 strip, short thin lines at the haunches, and, with the 寸法 bit, a
    ''' centre line plus vertical and horizontal dimension chains. AdjustType is forwarded to
    ''' GraphFrameAdjust and fno goes to SetFileNo.
    ''' </summary>
    Public Sub BlockFront2(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, _
        ByVal G_Height As Double, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As mdl構造体LB.enmDrawFlag)
        'AdjustType 0->センタリング
        '           1->フレームに合わせる
        '           2->拡大率指定
        Dim g As New CPrnGraph
        Dim strV As String
        ' Scratch points reused by every drawing step; Dim dp(10) gives indices 0 to 10, and the
        ' loop below puts a new CPoint in each slot before any x or y is written.
        Dim dp(10) As CPoint

        Dim x0, x1, x2, x3, x5 As Double
        Dim y1, y2, y3, y4, y5 As Double
        Dim i As Integer

        ' Set-up order shared by all three routines: output number, page frame, data extent, fit
        ' with AdjustType and cmnScale, then Drawframe(False); every LineD and Measure call comes
        ' after this.
        g.SetFileNo(fno)
        g.SetFrame(P0, G_Width, G_Height)
        ' Arguments are left, top, right, bottom (the order BlockSide2 passes DataRect.left, .top,
        ' .rihght, .bottom), so data x runs 0..全巾 and y 0..全高さ, with the base at y = 0.
        g.SetDataRect(0, LB.寸法(LEnum.enm寸法.esz全高さ), LB.寸法(LEnum.enm寸法.esz全巾), 0)
        g.GraphFrameAdjust(AdjustType, cmnScale)
        g.Drawframe(False)

        '配列の生成
        For i = 0 To dp.Length - 1
            dp(i) = New CPoint
        Next

        ' x0 and x1 are the left and right edges, while x2, x3 and x5 are heights: the bottom, the
        ' top and the top of the 底版厚 layer.
        x0 = 0                          '開始点
        x1 = LB.寸法(LEnum.enm寸法.esz全巾)
        x2 = 0
        x3 = LB.寸法(LEnum.enm寸法.esz全高さ)
        x5 = x2 + LB.寸法(LEnum.enm寸法.esz底版厚)

        ' y1 is the horizontal middle, e.g. 全巾 1000 gives 500; it places the vertical centre line
        ' in the 寸法 block.
        y1 = (x0 + x1) / 2          '全体中心線
        y2 = LB.寸法(LEnum.enm寸法.esz扶壁厚) / 2
        y3 = LB.寸法(LEnum.enm寸法.esz扶壁厚) / 2
        ' y4 is an angle in radians, atan(前壁水平距離 / (全高さ − 前壁鉛直部高)). Example: 300 / (1000 − 600) =
        ' 0.75, atan ≈ 0.6435, sin 0.6. If 全高さ equals 前壁鉛直部高 the Double division gives ±Infinity
        ' and Atan returns ±π/2, or NaN when the distance is also 0.
        y4 = Math.Atan(LB.寸法(LEnum.enm寸法.esz前壁水平距離) / _
                (LB.寸法(LEnum.enm寸法.esz全高さ) - LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)))
        ' y5 lowers the top by (前壁厚 + ハンチ厚)·sin(y4); with 前壁厚 100, ハンチ厚 50 and sin 0.6 that is
        ' 1000 − 90 = 910. It is the height of the inner haunch corner in both side outlines.
        y5 = x3 - (LB.寸法(LEnum.enm寸法.esz前壁厚) + LB.寸法(LEnum.enm寸法.eszハンチ厚)) * Math.Sin(y4)
        ' z1 lowers the top by 前壁厚·sin(y4) alone, 1000 − 60 = 940 in the same example, and is the
        ' upper edge of both inner outlines.
        Dim z1 As Double = x3 - (LB.寸法(LEnum.enm寸法.esz前壁厚)) * Math.Sin(y4)
        ' hw is the width of each side part: 全巾 minus two haunches and the central 扶壁厚, halved.
        ' Example: (1000 − 2·50 − 200)/2 = 350, so the sides are 0..350 and 650..1000, the
        ' haunches 350..400 and 600..650, and the strip 400..600.
        Dim hw As Double = (LB.寸法(LEnum.enm寸法.esz全巾) - LB.寸法(LEnum.enm寸法.eszハンチ厚) * 2 _
                            - LB.寸法(LEnum.enm寸法.esz扶壁厚)) / 2

        '外形
        dp(0).x = x0 : dp(0).y = x2
        dp(1).x = x0 : dp(1).y = x3
        dp(2).x = x1 : dp(2).y = x3
        dp(3).x = x1 : dp(3).y = x2

        ' Mod 4 joins corner 3 back to corner 0, closing the rectangle with four segments.
        For i = 0 To 3
            g.LineD(dp(i), dp(((i + 1) Mod 4)), 0, 5)
        Next

        '左
        dp(0).x = x0 : dp(0).y = z1
        ' Left outline, six points in order: along z1 from x0 to hw, slant down to (hw + ハンチ厚,
        ' y5), straight down to ハンチ厚 above the base top, slant back to (hw, x5), then along the
        ' base top to x0. The loop draws the five segments between consecutive points.
        dp(1).x = x0 + hw : dp(1).y = z1
        dp(2).x = x0 + hw + LB.寸法(LEnum.enm寸法.eszハンチ厚) : dp(2).y = y5
        dp(3).x = x0 + hw + LB.寸法(LEnum.enm寸法.eszハンチ厚) : dp(3).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        dp(4).x = x0 + hw : dp(4).y = x5
        dp(5).x = x0 : dp(5).y = x5
        For i = 0 To 4
            g.LineD(dp(i), dp(i + 1), 0, 5)
        Next

        '右
        dp(0).x = x1 : dp(0).y = z1
        ' Same six-point outline measured inward from x1, giving the mirror image of the left one
        ' about y1.
        dp(1).x = x1 - hw : dp(1).y = z1
        dp(2).x = x1 - hw - LB.寸法(LEnum.enm寸法.eszハンチ厚) : dp(2).y = y5
        dp(3).x = x1 - hw - LB.寸法(LEnum.enm寸法.eszハンチ厚) : dp(3).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        dp(4).x = x1 - hw : dp(4).y = x5
        dp(5).x = x1 : dp(5).y = x5
        For i = 0 To 4
            g.LineD(dp(i), dp(i + 1), 0, 5)
        Next

        '変断面用小ライン
        '左
        dp(0).x = x0 + hw : dp(0).y = z1
        ' Vertical lines at hw and x1 − hw from z1 down to the base top mark where each side part
        ' meets its haunch; thin lines here pass 0, 3 where outlines pass 0, 5.
        dp(1).x = x0 + hw : dp(1).y = x5
        g.LineD(dp(0), dp(1), 0, 3)
        '右
        dp(0).x = x1 - hw : dp(0).y = z1
        dp(1).x = x1 - hw : dp(1).y = x5
        g.LineD(dp(0), dp(1), 0, 3)
        '底版ハンチ線
        dp(0).x = x0 : dp(0).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        ' Horizontal lines at ハンチ厚 above the base top run from each outer edge to the haunch
        ' corner, the same height as dp(3) of each outline.
        dp(1).x = x0 + hw + LB.寸法(LEnum.enm寸法.eszハンチ厚) : dp(1).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        g.LineD(dp(0), dp(1), 0, 3)
        dp(0).x = x1 : dp(0).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        dp(1).x = x1 - hw - LB.寸法(LEnum.enm寸法.eszハンチ厚) : dp(1).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        g.LineD(dp(0), dp(1), 0, 3)

        '寸法線描画
        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf寸法) Then
            ' Centre line at y1, extended 10% of the height past both ends: a 1000-high figure
            ' gets a line from −100 to 1100.
            dp(0).x = y1 : dp(0).y = x2 - ((x3 - x2) * 0.1)
            dp(1).x = y1 : dp(1).y = x3 + ((x3 - x2) * 0.1)
            g.LineD(dp(0), dp(1), 3, 1)
            ' Outer left dimension at −200 gives 全高さ; the −100 chain below splits the same edge
            ' into x3 − z1, z1 − 底版厚 − ハンチ厚, ハンチ厚 and 底版厚, which sum to x3 because x2 is 0 (60 +
            ' 690 + 50 + 200 = 1000 in the running example).
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x0 : dp(1).y = x3
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全高さ), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -200, strV, 2, 0.0000000001, 70)        '全高さ
            dp(0).x = x0 : dp(0).y = x3
            dp(1).x = x0 : dp(1).y = z1
            strV = Format2(x3 - z1, LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -100, strV, 2, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = z1
            dp(1).x = x0 : dp(1).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(z1 - LB.寸法(LEnum.enm寸法.esz底版厚) - LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -100, strV, 2, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            dp(1).x = x0 : dp(1).y = x5
            strV = Format2(LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2)
            ' The narrow ハンチ厚 piece passes placement code 6 where its neighbours pass 2, and the
            ' haunch widths further down pass 8 where the others pass 4.
            g.MeasureH(dp(0), dp(1), -100, strV, 6, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x5
            dp(1).x = x0 : dp(1).y = x2
            strV = Format2(LB.寸法(LEnum.enm寸法.esz底版厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -100, strV, 2, 0.0000000001, 70)

            ' Top edge: 全巾 at offset 200, then at 100 the chain hw, ハンチ厚, 扶壁厚, ハンチ厚, hw. The 扶壁厚
            ' label spans x0 + hw + ハンチ厚 to x1 − hw − ハンチ厚, which by the hw formula is exactly 扶壁厚
            ' (400..600 above).
            dp(0).y = x3 : dp(0).x = x0
            dp(1).y = x3 : dp(1).x = x1
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全巾), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 200, strV, 4, 0.0000000001, 70)

            dp(0).y = x3 : dp(0).x = x0
            dp(1).y = x3 : dp(1).x = x0 + hw
            strV = Format2(hw, LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)

            dp(0).y = x3 : dp(0).x = x1
            dp(1).y = x3 : dp(1).x = x1 - hw
            strV = Format2(hw, LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)

            dp(0).y = x3 : dp(0).x = x0 + hw + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            dp(1).y = x3 : dp(1).x = x1 - hw - LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(LB.寸法(LEnum.enm寸法.esz扶壁厚), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)

            dp(0).y = x3 : dp(0).x = x0 + hw
            dp(1).y = x3 : dp(1).x = x0 + hw + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 100, strV, 8, 0.0000000001, 70)

            dp(0).y = x3 : dp(0).x = x1 - hw
            dp(1).y = x3 : dp(1).x = x1 - hw - LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 100, strV, 8, 0.0000000001, 70)
        End If

    End Sub

    ''' <summary>
    ''' Draws the view whose x runs over 全奥行 and y over height, mapped into the caller's DataRect
    ''' rather than a rectangle built from LB. Besides the outline and 寸法 chains it can add the 潮位,
    ''' 標高, 検討位置, 底版, 重心 and 吊筋 layers. As a Function without an As clause it returns Object, the
    ''' value of g.GraphX(全奥行) taken after all drawing.
    ''' </summary>
    Public Function BlockSide2(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, _
        ByVal G_Height As Double, ByVal DataRect As CRect, ByVal AdjustType As LEnum.enm調整種類, _
        ByVal vDrawFlag As mdl構造体LB.enmDrawFlag)
        'AdjustType 0->センタリング
        '           1->フレームに合わせる
        '           2->拡大率指定
        Dim g As New CPrnGraph
        Dim dp(10) As CPoint
        Dim strV As String

        g.SetFileNo(fno)
        g.SetFrame(P0, G_Width, G_Height)
        ' DataRect fields are used as they stand, including rihght, in left, top, right, bottom
        ' order as in the other routines.
        g.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        g.GraphFrameAdjust(AdjustType, cmnScale)
        g.Drawframe(False)

        '配列の生成
        For i As Integer = 0 To dp.Length - 1
            dp(i) = New CPoint
        Next

        Dim y1 As Double = Math.Atan(LB.寸法(LEnum.enm寸法.esz前壁水平距離) / _
                                     (LB.寸法(LEnum.enm寸法.esz全高さ) - LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)))
        Dim x0, x1, x2, x3, x4, x5, x7, x8, x9 As Double
        Dim y6, y7 As Double

        ' x4 is where the slanted front reaches the top and x7 the height of the vertical front
        ' part; x9..x12, y6 and y7 are read ready-made from LB.寸法2 by index rather than derived
        ' here.
        x0 = 0      '開始点
        x1 = LB.寸法(LEnum.enm寸法.esz全奥行)
        x2 = 0
        x3 = LB.寸法(LEnum.enm寸法.esz全高さ)
        x4 = LB.寸法(LEnum.enm寸法.esz前壁水平距離)       '前壁水平距離
        x5 = x2 + LB.寸法(LEnum.enm寸法.esz底版厚)
        x7 = x2 + LB.寸法(LEnum.enm寸法.esz前壁鉛直部高) 'Tx

        ' x8 is estX2 − estX0 and serves only as a dimension label; the 100-row chain labels the
        ' remaining piece 全奥行 − 前壁水平距離 − x8.
        x8 = LB.寸法2(LEnum.enm寸法2.estX2) - LB.寸法2(LEnum.enm寸法2.estX0) '底版前

        x9 = LB.寸法2(LEnum.enm寸法2.estX1) '底ハンチ始
        Dim x10 = LB.寸法2(LEnum.enm寸法2.estX2) '底ハンチ終
        Dim x11 As Double = LB.寸法2(LEnum.enm寸法2.estX11)
        Dim x12 As Double = LB.寸法2(LEnum.enm寸法2.estx4)
        y7 = LB.寸法2(LEnum.enm寸法2.esty1)        '壁厚始
        y6 = LB.寸法2(LEnum.enm寸法2.esty2)        '壁厚終

        ' Outline polygon: (0,0) up to (0,x7), slant to the top point (x4,x3), down to (x10,y6),
        ' across to (x1,y6), down to (x1,0) and back. The start is repeated in dp(6), so PolylineD
        ' receives 7 points together with True.
        dp(0).x = x0 : dp(0).y = x2
        dp(1).x = x0 : dp(1).y = x7
        dp(2).x = x4 : dp(2).y = x3
        dp(3).x = x10 : dp(3).y = y6
        dp(4).x = x1 : dp(4).y = y6
        dp(5).x = x1 : dp(5).y = x2
        dp(6).x = x0 : dp(6).y = x2
        g.PolylineD(dp, 7, True, 0, 5)

        ' The inner line keeps a vertical leg at x11 only when 前壁鉛直部高 exceeds 底版厚 + ハンチ厚; e.g. 600
        ' > 200 + 50 takes this branch. Otherwise a leg from x7 down to the haunch top would point
        ' upward or have zero length, so the Else path goes straight from (x9,y7) to (x11, base
        ' top + ハンチ厚).
        If LB.寸法(LEnum.enm寸法.esz前壁鉛直部高) > (LB.寸法(LEnum.enm寸法.esz底版厚) + LB.寸法(LEnum.enm寸法.eszハンチ厚)) Then
            dp(0).x = x9 : dp(0).y = y7
            dp(1).x = x11 : dp(1).y = x7
            dp(2).x = x11 : dp(2).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            dp(3).x = x12 : dp(3).y = x5
            dp(4).x = x1 : dp(4).y = x5
            g.PolylineD(dp, 5, False, 0, 5)

            ' Thinner line from the outline point (x10,y6) down the x12 column to the haunch top;
            ' in the Else branch it ends at the base top x5 instead.
            dp(0).x = x10 : dp(0).y = y6
            dp(1).x = x12 : dp(1).y = x7
            dp(2).x = x12 : dp(2).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            g.PolylineD(dp, 3, False, 0, 3)

            ' Both branches end with the same thin horizontal line at ハンチ厚 above the base top from
            ' x11 to x1.
            dp(0).x = x11 : dp(0).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            dp(1).x = x1 : dp(1).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            g.LineD(dp(0), dp(1), 0, 3)
        Else
            dp(0).x = x9 : dp(0).y = y7
            dp(1).x = x11 : dp(1).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            dp(2).x = x12 : dp(2).y = x5
            dp(3).x = x1 : dp(3).y = x5
            For i As Integer = 0 To 2
                g.LineD(dp(i), dp(i + 1), 0, 5)
            Next
            dp(0).x = x10 : dp(0).y = y6
            dp(1).x = x12 : dp(1).y = x5
            g.LineD(dp(0), dp(1), 0, 3)
            dp(0).x = x11 : dp(0).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            dp(1).x = x1 : dp(1).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            g.LineD(dp(0), dp(1), 0, 3)

        End If


        ' opos is the running outward offset handed to the 潮位 and 標高 layers on the eps右 side; tpos
        ' stays 0 and goes to 検討位置前Draw with x1 and eps左.
        Dim tpos As Integer = 0
        Dim opos As Integer = 0

        ' With the 寸法 bit: left heights (全高さ at −200, then 前壁鉛直部高 and the rest at −100), bottom
        ' 全奥行 at −200, top chains at 200 and 100, right 底版厚, a central ハンチ厚, and two MeasureO
        ' pieces whose text is placed separately.
        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf寸法) Then
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x4 : dp(1).y = x3
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全高さ), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -200, strV, 2, 0.0000000001, 70)


            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x0 : dp(1).y = x7
            strV = Format2(LB.寸法(LEnum.enm寸法.esz前壁鉛直部高), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -100, strV, 2, 0.0000000001, 70)


            dp(0).x = x0 : dp(0).y = x7
            dp(1).x = x4 : dp(1).y = x3
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全高さ) - LB.寸法(LEnum.enm寸法.esz前壁鉛直部高), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -100, strV, 2, 0.0000000001, 70)


            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x1 : dp(1).y = x2
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), -200, strV, 4, 0.0000000001, 70)

            dp(0).x = x0 : dp(0).y = x7
            dp(1).x = x4 : dp(1).y = x3
            strV = Format2(LB.寸法(LEnum.enm寸法.esz前壁水平距離), LB.fmt寸法2)

            g.MeasureW(dp(0), dp(1), 200, strV, 4, 0.0000000001, 70)

            dp(0).x = x4 : dp(0).y = x3
            dp(1).x = x1 : dp(1).y = y6
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行) - LB.寸法(LEnum.enm寸法.esz前壁水平距離), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 200, strV, 4, 0.0000000001, 70)

            ' The 100-row labels x8 and 全奥行 − 前壁水平距離 − x8 add up to the 200-row label 全奥行 −
            ' 前壁水平距離, whatever split LB.寸法2 gives.
            dp(0).x = x4 : dp(0).y = x3
            dp(1).x = x10 : dp(1).y = x3
            strV = Format2(x8, LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)


            dp(0).x = x10 : dp(0).y = x3
            dp(1).x = x1 : dp(1).y = x3
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行) - LB.寸法(LEnum.enm寸法.esz前壁水平距離) - x8, LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)


            dp(0).x = x1 : dp(0).y = x5
            dp(1).x = x1 : dp(1).y = x2
            strV = Format2(LB.寸法(LEnum.enm寸法.esz底版厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 200, strV, 6, 0.0000000001, 70)


            ' ハンチ厚 is measured at mid-depth (全奥行/2) with offset 0, so it sits inside the figure
            ' rather than on an edge chain.
            dp(0).x = x0 + LB.寸法(LEnum.enm寸法.esz全奥行) / 2 : dp(0).y = x5
            dp(1).x = x0 + LB.寸法(LEnum.enm寸法.esz全奥行) / 2 : dp(1).y = x5 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 0, strV, 2, 0.0000000001, 70)

            ' MeasureO gets an empty label; the 前壁厚 text is drawn separately at the first end
            ' point, after Trim removes surrounding spaces from the Format2 result. The next pair
            ' starts again at estx22/esty22, so the two pieces join.
            dp(0).x = LB.寸法2(LEnum.enm寸法2.estx21) : dp(0).y = LB.寸法2(LEnum.enm寸法2.esty21)
            dp(1).x = LB.寸法2(LEnum.enm寸法2.estx22) : dp(1).y = LB.寸法2(LEnum.enm寸法2.esty22)
            g.MeasureO(dp(0), dp(1), 0, "", 4)

            strV = Trim(Format2(LB.寸法(LEnum.enm寸法.esz前壁厚), LB.fmt寸法2))
            g.TextD(strV, dp(0), 1, 0, 70, False, 0)

            dp(0).x = LB.寸法2(LEnum.enm寸法2.estx22) : dp(0).y = LB.寸法2(LEnum.enm寸法2.esty22)
            dp(1).x = LB.寸法2(LEnum.enm寸法2.estx23) : dp(1).y = LB.寸法2(LEnum.enm寸法2.esty23)
            g.MeasureO(dp(0), dp(1), 0, "", 4)

            strV = Trim(Format2(LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2))
            g.TextD(strV, dp(1), 3, 0, 70, False, 0)

            ' Adding 250 after the 寸法 layer pushes the later 潮位 and 標高 annotations outward; when
            ' the 寸法 bit is off they start from 0.
            opos = opos + 250
        End If


        ' 潮位Draw and 標高Draw both receive the same opos; only 標高Draw's return value is stored back
        ' into opos.
        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf潮位) Then
            潮位Draw(g, x0, mdl構造体LB.enm位置.eps右, opos)
        End If

        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf標高) Then
            opos = 標高Draw(g, x0, mdl構造体LB.enm位置.eps右, opos)
        End If

        If vDrawFlag And mdl構造体LB.enmDrawFlag.edf検討位置 Then
            検討位置前Draw(g, x1, mdl構造体LB.enm位置.eps左, tpos)
        End If

        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf底版) Then
            '底版部分を表示
            dp(0).x = x1 : dp(0).y = LB.寸法(LEnum.enm寸法.eszC扶壁上端)
            ' With the 底版 bit, levels above the block are drawn relative to 据付高: 形状標高(天端高) − 据付高
            ' is the top level in drawing units. The polyline runs from (x1, eszC扶壁上端) up to that
            ' level, left to x4 + 3·前壁厚, up-left to (x4 + 前壁厚, level + 前壁厚), left to x4, then down
            ' by 前壁厚. Example x4 300, 前壁厚 100, level 1500: (600,1500), (400,1600), (300,1600),
            ' (300,1500).
            dp(1).x = x1 : dp(1).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
            dp(2).x = x4 + LB.寸法(LEnum.enm寸法.esz前壁厚) * 3
            dp(2).y = dp(1).y
            dp(3).x = x4 + LB.寸法(LEnum.enm寸法.esz前壁厚)
            dp(3).y = dp(2).y + LB.寸法(LEnum.enm寸法.esz前壁厚)
            dp(4).x = x4
            dp(4).y = dp(3).y
            dp(5).x = x4
            dp(5).y = dp(4).y - LB.寸法(LEnum.enm寸法.esz前壁厚)
            g.PolylineD(dp, 6, False, 0, 5)

            '前壁層面までのライン
            dp(0).x = x4 : dp(0).y = x3
            ' CircularD receives the top point (x4,x3), a point at x0 halfway between x3 and the
            ' 天端 level, and the 天端 point; the middle point is dp(2) although it is passed second.
            dp(1).x = x4 : dp(1).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
            dp(2).x = x0 : dp(2).y = (dp(0).y + dp(1).y) / 2
            g.CircularD(dp(0), dp(2), dp(1), 5)

            '上載荷重
            dp(0).x = (x1 + x10) / 2
            ' 上載荷重Draw gets a segment at the 天端 level from midway between x10 and x1 to x1.
            dp(0).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
            dp(1).x = x1
            dp(1).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
            上載荷重Draw(g, dp(0), dp(1))

            'EL 描画
            dp(0).x = x0
            ' The EL text shows the absolute 形状標高(天端高) formatted with fmt潮位, while its position
            ' uses that value less 据付高.
            dp(0).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
            strV = Format2(LB.形状標高(LEnum.enm標高.ehk天端高), LB.fmt潮位)
            g.TextD(strV, dp(0), 7, 0, g.FontSize, True, -50)

            '潮位線
            dp(0).x = x0
            ' 潮位(2) is drawn across the whole depth at its value less 据付高; the right-hand height
            ' chain further down splits at this same level.
            dp(0).y = LB.潮位(2) - LB.据付高
            dp(1).x = x1
            dp(1).y = dp(0).y
            g.LineD(dp(0), dp(1), 0, 1)

            Dim yd, yp As Double
            ' mg starts at eps左中 and is flipped before each further layer is measured, so
            ' consecutive MeasureH labels at offset 400 alternate sides; a layer with yd ≤ 0 is
            ' skipped without flipping.
            Dim mg As mdl構造体LB.enm位置 = mdl構造体LB.enm位置.eps左中
            ' Layers are stacked only when CountDosou() is at least 2. The first Kjb.D4H value is
            ' measured down from the 天端 level with no > 0 check; the rest stack downward from yp,
            ' which starts GetDHaba(...) below that level and drops by each drawn yd.
            If CountDosou() >= 2 Then
                yd = Kjb.D4H(LB.検討底版 + 1, 0, 1)
                dp(0).x = x1
                dp(0).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高 - yd
                dp(1).x = x1
                dp(1).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
                strV = Format2(yd, LB.fmt寸法2)
                g.MeasureH(dp(0), dp(1), 400, strV, mg, 0.0000000001, 70)
                yp = (LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高) - GetDHaba(LB.形状標高(LEnum.enm標高.ehk天端高), LB.潮位(2), 1, 1)
                yd = Kjb.D4H(LB.検討底版 + 1, 0, 0)
                If yd > 0 Then
                    dp(0).x = x1
                    dp(0).y = yp - yd
                    dp(1).x = x1
                    dp(1).y = yp
                    strV = Format2(yd, LB.fmt寸法2)
                    If mg = mdl構造体LB.enm位置.eps左中 Then
                        mg = mdl構造体LB.enm位置.eps右中
                    Else
                        mg = mdl構造体LB.enm位置.eps左中
                    End If
                    g.MeasureH(dp(0), dp(1), 400, strV, mg, 0.0000000001, 70)
                    yp = yp - yd
                End If
                yd = Kjb.D4H(LB.検討底版 + 1, 1, 1)
                If yd > 0 Then
                    dp(0).x = x1
                    dp(0).y = yp - yd
                    dp(1).x = x1
                    dp(1).y = yp
                    strV = Format2(yd, LB.fmt寸法2)
                    If mg = mdl構造体LB.enm位置.eps左中 Then
                        mg = mdl構造体LB.enm位置.eps右中
                    Else
                        mg = mdl構造体LB.enm位置.eps左中
                    End If
                    g.MeasureH(dp(0), dp(1), 400, strV, mg, 0.0000000001, 70)
                    yp = yp - yd
                End If
                yd = Kjb.D4H(LB.検討底版 + 1, 1, 0)
                If yd > 0 Then
                    dp(0).x = x1
                    dp(0).y = yp - yd
                    dp(1).x = x1
                    dp(1).y = yp
                    strV = Format2(yd, LB.fmt寸法2)
                    If mg = mdl構造体LB.enm位置.eps左中 Then
                        mg = mdl構造体LB.enm位置.eps右中
                    Else
                        mg = mdl構造体LB.enm位置.eps左中
                    End If
                    g.MeasureH(dp(0), dp(1), 400, strV, mg, 0.0000000001, 70)
                    yp = yp - yd
                End If
                ' Two further layers, second index 2, are added only when CountDosou() returns
                ' exactly 3; after the first (0,1) the index pairs run (0,0), (1,1), (1,0), (2,1),
                ' (2,0).
                If CountDosou() = 3 Then
                    yd = Kjb.D4H(LB.検討底版 + 1, 2, 1)
                    If yd > 0 Then
                        dp(0).x = x1
                        dp(0).y = yp - yd
                        dp(1).x = x1
                        dp(1).y = yp
                        strV = Format2(yd, LB.fmt寸法2)
                        If mg = mdl構造体LB.enm位置.eps左中 Then
                            mg = mdl構造体LB.enm位置.eps右中
                        Else
                            mg = mdl構造体LB.enm位置.eps左中
                        End If
                        g.MeasureH(dp(0), dp(1), 400, strV, mg, 0.0000000001, 70)
                        yp = yp - yd
                    End If
                    yd = Kjb.D4H(LB.検討底版 + 1, 2, 0)
                    If yd > 0 Then
                        dp(0).x = x1
                        dp(0).y = yp - yd
                        dp(1).x = x1
                        dp(1).y = yp
                        strV = Format2(yd, LB.fmt寸法2)
                        If mg = mdl構造体LB.enm位置.eps左中 Then
                            mg = mdl構造体LB.enm位置.eps右中
                        Else
                            mg = mdl構造体LB.enm位置.eps左中
                        End If
                        g.MeasureH(dp(0), dp(1), 400, strV, mg, 0.0000000001, 70)
                        yp = yp - yd
                    End If
                End If
            End If


            'Y方向及び全高さ
            dp(0).x = x1 : dp(0).y = x2
            ' Right side: total 天端高 − 据付高 at offset 300, and at 200 the pieces 底版厚, 潮位(2) − 据付高 −
            ' 底版厚 and 天端高 − 潮位(2), which add up to the total. Example 天端 1600, 据付高 100, 潮位(2) 900,
            ' 底版厚 200: 1500 = 200 + 600 + 700.
            dp(1).x = x1 : dp(1).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
            strV = Format2(LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高, LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 300, strV, 2, 0.0000000001, 70)        '全高さ
            dp(0).x = x1 : dp(0).y = x2
            dp(1).x = x1 : dp(1).y = x5
            strV = Format2(LB.寸法(LEnum.enm寸法.esz底版厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 200, strV, 6, 0.0000000001, 70)
            dp(0).x = x1 : dp(0).y = x5
            dp(1).x = x1 : dp(1).y = LB.潮位(2) - LB.据付高
            strV = Format2(LB.潮位(2) - LB.据付高 - LB.寸法(LEnum.enm寸法.esz底版厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 200, strV, 2, 0.0000000001, 70)
            dp(0).x = x1 : dp(0).y = LB.潮位(2) - LB.据付高
            dp(1).x = x1 : dp(1).y = LB.形状標高(LEnum.enm標高.ehk天端高) - LB.据付高
            strV = Format2(LB.形状標高(LEnum.enm標高.ehk天端高) - LB.潮位(2), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 200, strV, 2, 0.0000000001, 70)


            'X寸法
            If LB.TeiSt = 0 Then
                ' With TeiSt = 0 the bottom chain starts with the piece eszC前壁水平中央 (ys); the
                ' pieces are formatted with fmt寸法 while the totals use fmt寸法2.
                dp(0).x = x0 : dp(0).y = x2
                dp(1).x = x1 : dp(1).y = x2
                strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行), LB.fmt寸法2)
                g.MeasureW(dp(0), dp(1), -200, strV, 4, 0.0000000001, 70)
                Dim ys = LB.寸法(LEnum.enm寸法.eszC前壁水平中央)
                dp(0).x = x0 : dp(0).y = x2
                dp(1).x = x0 + ys : dp(1).y = x2
                strV = Format2(ys, LB.fmt寸法)
                g.MeasureW(dp(0), dp(1), -100, strV, 8, 0.0000000001, 70)
                If LB.検討底版 = 1 Then
                    ' For 検討底版 = 1 the rest of the depth is split at ys + eszC底版半分, each piece
                    ' labelled 底版半分; since x0 is 0 and ys * 0 is 0, the x is just y. Example ys
                    ' 400, 半分 300: pieces 0..400, 400..700 and 700..x1.
                    Dim y As Double = LB.寸法(LEnum.enm寸法.eszC前壁水平中央) + LB.寸法(LEnum.enm寸法.eszC底版半分)
                    dp(0).x = x0 + ys : dp(0).y = x2
                    dp(1).x = x0 + ys * 0 + y : dp(1).y = x2
                    strV = Format2(LB.寸法(LEnum.enm寸法.eszC底版半分), LB.fmt寸法)
                    g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)
                    dp(0).x = x0 + ys * 0 + y : dp(0).y = x2
                    dp(1).x = x1 : dp(1).y = x2
                    strV = Format2(LB.寸法(LEnum.enm寸法.eszC底版半分), LB.fmt寸法)
                    g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)
                Else
                    ' Any other 検討底版 gives one piece from ys to x1 labelled 2 × 底版半分.
                    dp(0).x = x0 + ys : dp(0).y = x2
                    dp(1).x = x1 : dp(1).y = x2
                    strV = Format2(LB.寸法(LEnum.enm寸法.eszC底版半分) * 2, LB.fmt寸法)
                    g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)
                End If
            Else
                ' With TeiSt nonzero there is no ys piece: 検討底版 = 1 splits at 底版半分 from x0, and
                ' any other value leaves only the total, drawn at −100 instead of −200.
                If LB.検討底版 = 1 Then
                    dp(0).x = x0 : dp(0).y = x2
                    dp(1).x = x1 : dp(1).y = x2
                    strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行), LB.fmt寸法2)
                    g.MeasureW(dp(0), dp(1), -200, strV, 4, 0.0000000001, 70)

                    dp(0).x = x0 : dp(0).y = x2
                    dp(1).x = x0 + LB.寸法(LEnum.enm寸法.eszC底版半分) : dp(1).y = x2
                    strV = Format2(LB.寸法(LEnum.enm寸法.eszC底版半分), LB.fmt寸法)
                    g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)

                    dp(0).x = x0 + LB.寸法(LEnum.enm寸法.eszC底版半分) : dp(0).y = x2
                    dp(1).x = x1 : dp(1).y = x2
                    strV = Format2(LB.寸法(LEnum.enm寸法.eszC底版半分), LB.fmt寸法)
                    g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)
                Else

                    dp(0).x = x0 : dp(0).y = x2
                    dp(1).x = x1 : dp(1).y = x2
                    strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行), LB.fmt寸法2)
                    g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)
                End If
            End If


        End If

        '重心位置
        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf重心) Then
            ' The 重心 layer is drawn by CenterGravity2, which receives this routine's CPrnGraph and
            ' so works in the same frame and mapping.
            CenterGravity2(g)
        End If

        'Ｔシリーズ吊し筋
        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf吊筋) Then
            ' The 吊筋 shape is a three-point polyline X1 → X0 → X2 taken straight from LB.吊筋; the
            ' X0,Y0 vertex is shared by the dimensions and θ marks below.
            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY1)
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            dp(2).x = LB.吊筋(LEnum.etk吊筋.etkX2) : dp(2).y = LB.吊筋(LEnum.etk吊筋.etkY2)
            g.PolylineD(dp, 3, False, 0, 5)

            '高さ方向寸法
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY1)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkh2), LB.fmt寸法2)
            ' MeasureH returns a Double that is passed as the sixth argument of the next MeasureH
            ' on the same side, where other calls pass 1e-10, so each side's second piece depends
            ' on the first call's result. Left labels: etkh2, then esty2 + etkh1 − etkh2; right
            ' labels: esty2, then etkh1.
            Dim ys1 As Double = g.MeasureH(dp(0), dp(1), -200, strV, 2, 0.0000000001, 70)
            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY1)
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            strV = Format2(LB.寸法2(LEnum.enm寸法2.esty2) + LB.吊筋(LEnum.etk吊筋.etkh1) - LB.吊筋(LEnum.etk吊筋.etkh2), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -200, strV, 2, ys1, 70)


            dp(0).x = x1 : dp(0).y = x2
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX2) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY2)
            strV = Format2(LB.寸法2(LEnum.enm寸法2.esty2), LB.fmt寸法2)
            ys1 = g.MeasureH(dp(0), dp(1), 200, strV, 2, 0.0000000001, 70)
            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX2) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY2)
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkh1), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 200, strV, 2, ys1, 70)


            'X方向寸法
            dp(0).x = x0 : dp(0).y = x7
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkX0), LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), 200, strV, 4, 0.0000000001, 70)

            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            dp(1).x = x1 : dp(1).y = LB.寸法2(LEnum.enm寸法2.esty2)
            strV = Format2(x1 - LB.吊筋(LEnum.etk吊筋.etkX0), LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), 200, strV, 4, 0.0000000001, 70)


            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY1)
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkX0) - LB.吊筋(LEnum.etk吊筋.etkX1), LB.fmt寸法)
            ' x00 is returned by the X0 − X1 measurement on the 100 row and passed to the X1 − x0,
            ' X2 − X0 and optional x1 − X2 measurements of that row.
            Dim x00 As Double = g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x7
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY1)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkX1) - x0, LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), 100, strV, 8, x00, 70)


            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX2) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY2)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkX2) - LB.吊筋(LEnum.etk吊筋.etkX0), LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), 100, strV, 8, x00, 70)

            ' The last piece from X2 to x1 is drawn only when etkl exceeds 1e-10, so a zero or
            ' negative etkl drops it; BlockTop2 uses the same test.
            If LB.吊筋(LEnum.etk吊筋.etkl) > 0.0000000001 Then
                dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX2) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY2)
                dp(1).x = x1 : dp(1).y = LB.寸法2(LEnum.enm寸法2.esty2)
                strV = Format2(x1 - LB.吊筋(LEnum.etk吊筋.etkX2), LB.fmt寸法)
                g.MeasureW(dp(0), dp(1), 100, strV, 4, x00, 70)
            End If

            '補助線
            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            ' Guide line: LineWasPoint1 gives two points, with arguments 10 and 80, between the X0
            ' vertex and the point at the same x on the top x3, and these are joined by a thin 0,
            ' 1 line.
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(1).y = x3
            LineWasPoint1(dp(0), dp(1), 10, dp(2))
            LineWasPoint1(dp(0), dp(1), 80, dp(3))
            g.LineD(dp(2), dp(3), 0, 1)

            'θ表示
            Dim ang As Double = LB.吊筋(LEnum.etk吊筋.etkh1) * 0.7
            ' ang is 0.7 × etkh1; LineWasPoint2 yields dp(4), dp(5) and dp(6) from the X0 vertex
            ' toward the point below it at x2, toward X1 and toward X2, and LineYaD runs from
            ' dp(4) to dp(5) and to dp(6) before the θ1..θ3 texts. All indices stay within dp's
            ' 0..10.
            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(0).y = LB.吊筋(LEnum.etk吊筋.etkY0)
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(1).y = LB.吊筋(LEnum.etk吊筋.etkY1)
            dp(2).x = LB.吊筋(LEnum.etk吊筋.etkX2) : dp(2).y = LB.吊筋(LEnum.etk吊筋.etkY2)
            dp(3).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(3).y = x2
            LineWasPoint2(dp(0), dp(3), ang, dp(4))
            LineWasPoint2(dp(0), dp(1), ang, dp(5))
            LineWasPoint2(dp(0), dp(2), ang, dp(6))
            g.LineYaD(dp(4), dp(5), 2)
            g.LineYaD(dp(4), dp(6), 2)
            g.TextD("θ1", dp(4), 5, 0, 70, False, 0)
            g.TextD("θ2", dp(4), 3, 0, 70, False, 0)
            g.TextD("θ3", dp(5), 7, 0, 70, False, 0)
        End If


        ' The result comes from the fitted graph after every layer has been drawn; GraphX receives
        ' 全奥行, the right end of the outline.
        BlockSide2 = g.GraphX(LB.寸法(LEnum.enm寸法.esz全奥行))

    End Function
    ''' <summary>
    ''' Draws the view whose x spans 全奥行 and y spans 全巾, with the 扶壁厚 strip centred on the 全巾
    ''' midline and haunch lines beside it; the 寸法 bit adds a centre line and edge chains, the 吊筋
    ''' bit a fork shape with its own chains.
    ''' </summary>
    Public Sub BlockTop2(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, _
        ByVal G_Height As Double, ByVal AdjustType As LEnum.enm調整種類, _
        ByVal vDrawFlag As mdl構造体LB.enmDrawFlag)
        'AdjustType 0->センタリング
        '           1->フレームに合わせる
        '           2->拡大率指定
        Dim g As New CPrnGraph
        Dim strV As String
        Dim dp(10) As CPoint

        Dim i As Integer
        Dim ψ As Double
        Dim x0, x1, x2, x3, x4, x5, x6, x7, x8 As Double

        g.SetFileNo(fno)
        g.SetFrame(P0, G_Width, G_Height)

        ' Left 0, top 全巾, right 全奥行, bottom 0: here x is depth and y is width, so 全巾 lies on the
        ' vertical axis, unlike BlockFront2.
        g.SetDataRect(0, LB.寸法(LEnum.enm寸法.esz全巾), LB.寸法(LEnum.enm寸法.esz全奥行), 0)
        g.GraphFrameAdjust(AdjustType, cmnScale)

        g.Drawframe(False)

        '配列の生成
        For i = 0 To dp.Length - 1
            dp(i) = New CPoint
        Next
        ψ = Math.Atan(LB.寸法(LEnum.enm寸法.esz前壁水平距離) / _
                (LB.寸法(LEnum.enm寸法.esz全高さ) - LB.寸法(LEnum.enm寸法.esz前壁鉛直部高)))

        x0 = 0                          '開始点
        x1 = LB.寸法(LEnum.enm寸法.esz全奥行)
        x2 = 0
        x3 = LB.寸法(LEnum.enm寸法.esz全巾)
        x4 = LB.寸法(LEnum.enm寸法.esz前壁水平距離)
        ' x5 and x6 project 前壁厚 and 前壁厚 + ハンチ厚 with cos ψ, ψ being the same angle as y4 in
        ' BlockFront2. Example cos ψ 0.8, 前壁厚 100, ハンチ厚 50, x4 300: x5 80, x6 120, x7 380, x8 420.
        x5 = LB.寸法(LEnum.enm寸法.esz前壁厚) * Math.Cos(ψ)
        x6 = (LB.寸法(LEnum.enm寸法.esz前壁厚) + LB.寸法(LEnum.enm寸法.eszハンチ厚)) * Math.Cos(ψ)
        x7 = x4 + x5
        x8 = x4 + x6
        ' x6 is reused: x8 must take its projected-length value above before this line turns it
        ' into the midline (500 for 全巾 1000); moving this line earlier would change x8.
        x6 = (x3 + x2) / 2          '全体中心線
        ' y7 and y6 are the strip edges at midline ± 扶壁厚/2, e.g. 600 and 400.
        Dim y7 As Double = x6 + LB.寸法(LEnum.enm寸法.esz扶壁厚) / 2
        Dim y6 As Double = x6 - LB.寸法(LEnum.enm寸法.esz扶壁厚) / 2

        '底版
        dp(0).x = x0 : dp(0).y = x2
        dp(1).x = x0 : dp(1).y = x3
        dp(2).x = x1 : dp(2).y = x3
        dp(3).x = x1 : dp(3).y = x2
        For i = 0 To 3
            g.LineD(dp(i), dp(((i + 1) Mod 4)), 0, 5)
        Next
        ' A full-width thin line at x4, then the upper edge: from the top at x7 down to ハンチ厚
        ' beyond y7, diagonally to (x8, y7) and along y7 to x1.
        dp(0).x = x4 : dp(0).y = x3
        dp(1).x = x4 : dp(1).y = x2
        g.LineD(dp(0), dp(1), 0, 3)
        dp(0).x = x7 : dp(0).y = x3
        dp(1).x = x7 : dp(1).y = y7 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        dp(2).x = x8 : dp(2).y = y7
        dp(3).x = x1 : dp(3).y = y7
        For i = 0 To 2
            g.LineD(dp(i), dp(i + 1), 0, 3)
        Next

        '変断面用小ライン
        dp(0).x = x7 : dp(0).y = y7 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        ' Lines at y7 + ハンチ厚 and y6 − ハンチ厚 from x7 to x1 run parallel to the strip edges.
        dp(1).x = x1 : dp(1).y = y7 + LB.寸法(LEnum.enm寸法.eszハンチ厚)
        g.LineD(dp(0), dp(1), 0, 3)

        '左側
        dp(0).x = x7 : dp(0).y = x2
        ' Lower edge, the mirror of the upper one about the midline, starting from y = x2.
        dp(1).x = x7 : dp(1).y = y6 - LB.寸法(LEnum.enm寸法.eszハンチ厚)
        dp(2).x = x8 : dp(2).y = y6
        dp(3).x = x1 : dp(3).y = y6
        For i = 0 To 2
            g.LineD(dp(i), dp(i + 1), 0, 3)
        Next
        dp(0).x = x7 : dp(0).y = y6 - LB.寸法(LEnum.enm寸法.eszハンチ厚)
        dp(1).x = x1 : dp(1).y = y6 - LB.寸法(LEnum.enm寸法.eszハンチ厚)
        g.LineD(dp(0), dp(1), 0, 3)

        '寸法線描画
        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf寸法) Then
            ' Horizontal centre line along the midline, extended 10% of the depth beyond both
            ' ends.
            dp(0).y = x6 : dp(0).x = x1 + ((x1 - x0) * 0.1)
            dp(1).y = x6 : dp(1).x = x0 - ((x1 - x0) * 0.1)
            g.LineD(dp(0), dp(1), 3, 1)     '中心線描画
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x1 : dp(1).y = x2
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), -200, strV, 4, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x4 : dp(1).y = x2
            strV = Format2(LB.寸法(LEnum.enm寸法.esz前壁水平距離), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)
            dp(0).x = x4 : dp(0).y = x2
            dp(1).x = x1 : dp(1).y = x2
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行) - LB.寸法(LEnum.enm寸法.esz前壁水平距離), LB.fmt寸法2)
            g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x0 : dp(1).y = x3
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全巾), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -200, strV, 2, 0.0000000001, 70)
            ' ys uses BlockFront2's hw formula for the right-edge chain: ys, ハンチ厚, 扶壁厚, ハンチ厚, ys
            ' from bottom to top, summing to 全巾.
            Dim ys As Double = (LB.寸法(LEnum.enm寸法.esz全巾) - LB.寸法(LEnum.enm寸法.eszハンチ厚) * 2 _
                                - LB.寸法(LEnum.enm寸法.esz扶壁厚)) / 2
            dp(0).x = x1 : dp(0).y = x2
            dp(1).x = x1 : dp(1).y = x2 + ys
            strV = Format2(ys, LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 100, strV, 2, 0.0000000001, 70)
            dp(0).x = x1 : dp(0).y = x3
            dp(1).x = x1 : dp(1).y = x3 - ys
            strV = Format2(ys, LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 100, strV, 2, 0.0000000001, 70)
            dp(0).x = x1 : dp(0).y = x2 + ys + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            dp(1).x = x1 : dp(1).y = x3 - ys - LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(LB.寸法(LEnum.enm寸法.esz扶壁厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 100, strV, 2, 0.0000000001, 70)
            dp(0).x = x1 : dp(0).y = x2 + ys
            dp(1).x = x1 : dp(1).y = x2 + ys + LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 100, strV, 6, 0.0000000001, 70)
            dp(0).x = x1 : dp(0).y = x3 - ys
            dp(1).x = x1 : dp(1).y = x3 - ys - LB.寸法(LEnum.enm寸法.eszハンチ厚)
            strV = Format2(LB.寸法(LEnum.enm寸法.eszハンチ厚), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), 100, strV, 6, 0.0000000001, 70)
        End If

        'Ｔシリーズ吊し筋
        If (vDrawFlag And mdl構造体LB.enmDrawFlag.edf吊筋) Then
            ' Fork: two points at X1, offset ±etkb/2 from the midline, meet at (X0, midline), and
            ' a stem runs on to (X2, midline).
            dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(0).y = x6 - LB.吊筋(LEnum.etk吊筋.etkb) / 2
            dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX1) : dp(1).y = x6 + LB.吊筋(LEnum.etk吊筋.etkb) / 2
            dp(2).x = LB.吊筋(LEnum.etk吊筋.etkX0) : dp(2).y = x6
            dp(3).x = LB.吊筋(LEnum.etk吊筋.etkX2) : dp(3).y = x6
            g.LineD(dp(0), dp(2), 0, 5)
            g.LineD(dp(1), dp(2), 0, 5)
            g.LineD(dp(2), dp(3), 0, 5)

            dp(0).y = x6 : dp(0).x = x1 + ((x1 - x0) * 0.1)
            dp(1).y = x6 : dp(1).x = x0 - ((x1 - x0) * 0.1)
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x0 : dp(1).y = x3
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全巾), LB.fmt寸法2)
            ' Left side: 全巾 at −300, a −200 chain of (全巾 − etkb)/2, etkb, (全巾 − etkb)/2, and at
            ' −100 the half etkb/2 from the midline. With 全巾 1000 and etkb 200: 400 + 200 + 400.
            g.MeasureH(dp(0), dp(1), -300, strV, 2, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x2
            dp(1).x = x0 : dp(1).y = x6 - LB.吊筋(LEnum.etk吊筋.etkb) / 2
            strV = Format2((LB.寸法(LEnum.enm寸法.esz全巾) - LB.吊筋(LEnum.etk吊筋.etkb)) / 2, LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -200, strV, 2, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x6 + LB.吊筋(LEnum.etk吊筋.etkb) / 2
            dp(1).x = x0 : dp(1).y = x6 - LB.吊筋(LEnum.etk吊筋.etkb) / 2
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkb), LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -200, strV, 6, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x3
            dp(1).x = x0 : dp(1).y = x6 + LB.吊筋(LEnum.etk吊筋.etkb) / 2
            strV = Format2((LB.寸法(LEnum.enm寸法.esz全巾) - LB.吊筋(LEnum.etk吊筋.etkb)) / 2, LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -200, strV, 2, 0.0000000001, 70)
            dp(0).x = x0 : dp(0).y = x6
            dp(1).x = x0 : dp(1).y = x6 - LB.吊筋(LEnum.etk吊筋.etkb) / 2
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkb) / 2, LB.fmt寸法2)
            g.MeasureH(dp(0), dp(1), -100, strV, 6, 0.0000000001, 70)

            ' Top: 全奥行 total at 200 and a 100 chain of X1, X2 − X1 and, when etkl > 1e-10, 全奥行 −
            ' X2.
            dp(0).y = x3 : dp(0).x = x0
            dp(1).y = x3 : dp(1).x = x1
            strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行), LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), 200, strV, 4, 0.0000000001, 70)


            dp(0).y = x3 : dp(0).x = x0
            dp(1).y = x3 : dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX1)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkX1), LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)

            dp(0).y = x3 : dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX1)
            dp(1).y = x3 : dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX2)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkX2) - LB.吊筋(LEnum.etk吊筋.etkX1), LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)

            If LB.吊筋(LEnum.etk吊筋.etkl) > 0.0000000001 Then
                dp(0).y = x3 : dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX2)
                dp(1).y = x3 : dp(1).x = x1
                strV = Format2(LB.寸法(LEnum.enm寸法.esz全奥行) - LB.吊筋(LEnum.etk吊筋.etkX2), LB.fmt寸法)
                g.MeasureW(dp(0), dp(1), 100, strV, 4, 0.0000000001, 70)
            End If

            ' The X0 − X1 span of the fork is measured below the figure at −100.
            dp(0).y = x2 : dp(0).x = LB.吊筋(LEnum.etk吊筋.etkX1)
            dp(1).y = x2 : dp(1).x = LB.吊筋(LEnum.etk吊筋.etkX0)
            strV = Format2(LB.吊筋(LEnum.etk吊筋.etkX0) - LB.吊筋(LEnum.etk吊筋.etkX1), LB.fmt寸法)
            g.MeasureW(dp(0), dp(1), -100, strV, 4, 0.0000000001, 70)


        End If
    End Sub

End Module
