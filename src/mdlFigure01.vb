' Draws the front, side and top views of a block with buttress walls onto a CPrnGraph, taking
' every dimension from values read through LB. Each public entry point checks LB.形状種類: the value 2
' goes to the *2 routines, and every other value goes to the *1 routines defined here. Each *1
' routine follows the same order. It sets the file number, frame and data rectangle, scales with
' GraphFrameAdjust, draws the frame, draws the outline and inner lines, and last adds dimension
' and annotation layers, each switched on by a bit in vDrawFlag. The views share no state except
' the module-level cmnScale. Points are built in a local array of CPoint objects that each drawing
' step overwrites in turn.
Option Strict Off
Option Explicit On

Imports VBClass_HK.CGlobal

Module mdlFigure01
    ''' <summary>
    ''' Passed to GraphFrameAdjust by BlockFront1, BlockSide1 and BlockTop1. No shown code assigns
    ''' it, so all three views use the same value for it.
    ''' </summary>
    Dim cmnScale As Double

    ''' <summary>
    ''' ブロック図（静岡用）Ｗ
    ''' </summary>
    Public Sub BlockFront(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As enmDrawFlag)
        ' Only 形状種類 = 2 takes the alternate routine; 0, 1, 3 and any other value all reach
        ' BlockFront1.
        If LB.形状種類 <> 2 Then
            Call BlockFront1(fno, P0, G_Width, G_Height, AdjustType, vDrawFlag)
        Else
            'Block形状ラーメン式重力式L型擁壁のとき
            Call BlockFront2(fno, P0, G_Width, G_Height, AdjustType, vDrawFlag)
        End If
    End Sub

    '''' <summary>
    '''' ブロック図（一般保存用）
    '''' </summary>
    Public Function BlockSide(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As enmDrawFlag)
        ' The function has no declared return type, so under Option Strict Off it returns Object.
        ' It passes back whatever the chosen Side routine returns.
        If LB.形状種類 <> 2 Then
            BlockSide = BlockSide1(fno, P0, G_Width, G_Height, DataRect, AdjustType, vDrawFlag)
        Else
            'Block形状ラーメン式重力式L型擁壁のとき
            BlockSide = BlockSide2(fno, P0, G_Width, G_Height, DataRect, AdjustType, vDrawFlag)
        End If
    End Function
    '''' <summary>
    '''' ブロック図（一般保存用）
    '''' </summary>
    Public Sub BlockTop(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As enmDrawFlag)
        ' Same dispatch rule as BlockFront: 形状種類 = 2 goes to BlockTop2 and every other value goes
        ' to BlockTop1.
        If LB.形状種類 <> 2 Then
            BlockTop1(fno, P0, G_Width, G_Height, AdjustType, vDrawFlag)
        Else
            'Block形状ラーメン式重力式L型擁壁のとき
            Call BlockTop2(fno, P0, G_Width, G_Height, AdjustType, vDrawFlag)
        End If
    End Sub
    ''' <summary>
    ''' ブロック図Front作成（ラーメン式・カウンタ式はこのルーチンを使用）
    ''' </summary>
    Public Sub BlockFront1(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As enmDrawFlag)
        Dim SKei As String
        Dim pPrn As New CPrnGraph

        'フレームのセット
        pPrn.SetFileNo(fno)
        ' The frame is set before the data rectangle and scale adjustment, because
        ' GraphFrameAdjust fits the data rectangle into this frame.
        pPrn.SetFrame(P0, G_Width, G_Height)
        ' For the front view, x runs from 0 to esz全巾 and y runs from 0 to esz全高さ, so all later
        ' coordinates are in the block's own units with the bottom-left corner at the origin.
        pPrn.SetDataRect(0, LB(esz全高さ), LB(esz全巾), 0)
        'スケール合わせ
        pPrn.GraphFrameAdjust(AdjustType, cmnScale)
        'フレームの書き込み
        pPrn.Drawframe(False)

        ' Dim pP(10) gives 11 elements (indices 0 to 10). Each one must be created before use,
        ' because the array starts out holding Nothing.
        Dim pP(10) As CPoint
        Dim i As Integer
        For i = 0 To pP.Length - 1
            pP(i) = New CPoint
        Next

        Dim LR As Double, L As Double, _
        UD As Double, UP As Double, U As Double, _
        WF As Double, WF1 As Double, _
        W As Double, W1 As Double, W2 As Double


        'Yの値の設定
        L = 0
        ' LR is the right edge of the front view; L is the left edge at 0.
        LR = LB(esz全巾)
        '
        UD = 0
        UP = LB(esz全高さ)
        '
        U = UD + LB(esz底版厚)
        ' WF and WF1 are the heights of the two horizontal footing lines. For example, フーチング厚 0.3
        ' and フーチングハンチ 0.2 give WF = 0.3 and WF1 = 0.5.
        WF = UD + LB(eszフーチング厚)
        WF1 = UD + LB(eszフーチング厚) + LB(eszフーチングハンチ)
        'Xの値の設定
        W = (L + LR) / 2

        ' W is the horizontal centre, and W1 and W2 are the two faces of a buttress centred there.
        ' For example, 全巾 3.0 and 扶壁厚 0.4 give W = 1.5, W1 = 1.3 and W2 = 1.7.
        W1 = W - LB(esz扶壁厚) / 2
        W2 = W + LB(esz扶壁厚) / 2

        'もたれ架台は表示
        '本体外形
        pP(0).x = L : pP(0).y = UD
        ' Four corners of the outer rectangle. The loop below joins pP(i) to pP((i+1) Mod 4), so
        ' when i = 3 the last edge runs back to pP(0) and closes the shape.
        pP(1).x = L : pP(1).y = UP
        pP(2).x = LR : pP(2).y = UP
        pP(3).x = LR : pP(3).y = UD
        For i = 0 To 3
            pPrn.LineD(pP(i), pP((1 + i) Mod 4), 0, 5)
        Next
        '底版
        pP(0).x = L : pP(0).y = WF
        ' Two full-width horizontal lines, at WF and then at WF1, mark the footing thickness and
        ' its hunch.
        pP(1).x = LR : pP(1).y = WF
        pPrn.LineD(pP(0), pP(1), 0, 3)
        pP(0).x = L : pP(0).y = WF1
        pP(1).x = LR : pP(1).y = WF1
        pPrn.LineD(pP(0), pP(1), 0, 3)

        '内穴
        '前面側扶壁
        If LB.NFhk = 0 Then
            '外穴
            pP(0).x = W1 : pP(0).y = UP
            ' With NFhk = 0, the single central buttress is drawn. The left face runs down W1 to
            ' the hunch height, then diagonally out to (W1 - ハンチ厚, U), then back up to UP. That
            ' makes three segments, drawn by the i = 0..2 loop.
            pP(1).x = W1 : pP(1).y = U + LB(eszハンチ厚)
            pP(2).x = W1 - LB(eszハンチ厚) : pP(2).y = U
            pP(3).x = W1 - LB(eszハンチ厚) : pP(3).y = UP
            For i = 0 To 2
                pPrn.LineD(pP(i), pP(i + 1), 2, 1)
            Next i
            ' Horizontal hunch lines on the left side: one at U + ハンチ厚 reaching W1, and one at U
            ' reaching only W1 - ハンチ厚, where the diagonal meets the slab.
            pP(0).x = L : pP(0).y = U + LB(eszハンチ厚)
            pP(1).x = W1 : pP(1).y = U + LB(eszハンチ厚)
            pPrn.LineD(pP(0), pP(1), 2, 1)
            pP(0).x = L : pP(0).y = U
            pP(1).x = W1 - LB(eszハンチ厚) : pP(1).y = U
            pPrn.LineD(pP(0), pP(1), 2, 1)
            '外穴
            pP(0).x = W2 : pP(0).y = UP
            pP(1).x = W2 : pP(1).y = U + LB(eszハンチ厚)
            pP(2).x = W2 + LB(eszハンチ厚) : pP(2).y = U
            pP(3).x = W2 + LB(eszハンチ厚) : pP(3).y = UP
            For i = 0 To 2
                pPrn.LineD(pP(i), pP(i + 1), 2, 1)
            Next
            ' These right-side lines run from LR inwards, so they end at the same face points as
            ' the mirrored segments above.
            pP(0).x = LR : pP(0).y = U + LB(eszハンチ厚)
            pP(1).x = W2 : pP(1).y = U + LB(eszハンチ厚)
            pPrn.LineD(pP(0), pP(1), 2, 1)
            pP(0).x = LR : pP(0).y = U
            pP(1).x = W2 + LB(eszハンチ厚) : pP(1).y = U
            pPrn.LineD(pP(0), pP(1), 2, 1)
        Else
            'カウンター
            For i = 0 To 1
                Dim dX As Double
                ' Otherwise two buttresses are centred at 張出長 and 張出長 + 扶壁間長. For example, 張出長 1.0
                ' and 扶壁間長 3.0 give centres at x = 1.0 and x = 4.0.
                dX = LB(esz張出長) + i * LB(esz扶壁間長)
                '左側外穴
                pP(0).x = dX - LB(esz扶壁厚) / 2 : pP(0).y = UP
                ' Each buttress face repeats the centred-wall pattern, but uses pP(0).x as its
                ' reference so the same four-point shape works for both walls.
                pP(1).x = pP(0).x : pP(1).y = U + LB(eszハンチ厚)
                pP(2).x = pP(0).x - LB(eszハンチ厚) : pP(2).y = U
                pP(3).x = pP(0).x - LB(eszハンチ厚) : pP(3).y = UP
                For ii As Integer = 0 To 2
                    pPrn.LineD(pP(ii), pP(ii + 1), 2, 1)
                Next
                '右側外穴
                pP(0).x = dX + LB(esz扶壁厚) / 2 : pP(0).y = UP
                pP(1).x = pP(0).x : pP(1).y = U + LB(eszハンチ厚)
                pP(2).x = pP(0).x + LB(eszハンチ厚) : pP(2).y = U
                pP(3).x = pP(0).x + LB(eszハンチ厚) : pP(3).y = UP
                For ii As Integer = 0 To 2
                    pPrn.LineD(pP(ii), pP(ii + 1), 2, 1)
                Next
            Next i

            Dim dX1 As Double
            'つま先版に一段目の扶壁
            dX1 = LB(esz張出長) - LB(esz扶壁厚) / 2
            pP(0).x = L : pP(0).y = U + LB(eszハンチ厚)
            pP(1).x = dX1 : pP(1).y = pP(0).y
            pPrn.LineD(pP(0), pP(1), 2, 1)
            pP(0).x = L : pP(0).y = U
            pP(1).x = dX1 - LB(eszハンチ厚) : pP(1).y = pP(0).y
            pPrn.LineD(pP(0), pP(1), 2, 1)
            '底版に二段目の扶壁
            dX1 = LB(esz張出長) + LB(esz扶壁厚) / 2
            Dim dX2 As Double
            ' dX1 and dX2 are the inner faces of the span between the two buttresses. The lower
            ' line is shortened by ハンチ厚 at both ends to meet the two diagonals.
            dX2 = LB(esz張出長) + LB(esz扶壁間長) - LB(esz扶壁厚) / 2
            pP(0).x = dX1 : pP(0).y = U + LB(eszハンチ厚)
            pP(1).x = dX2 : pP(1).y = pP(0).y
            pPrn.LineD(pP(0), pP(1), 2, 1)
            pP(0).x = dX1 + LB(eszハンチ厚) : pP(0).y = U
            pP(1).x = dX2 - LB(eszハンチ厚) : pP(1).y = pP(0).y
            pPrn.LineD(pP(0), pP(1), 2, 1)


            ' The span to the right of the second buttress runs to LR. Only its left end is offset
            ' by the hunch.
            dX1 = LB(esz張出長) + LB(esz扶壁間長) + LB(esz扶壁厚) / 2
            pP(0).x = dX1 : pP(0).y = U + LB(eszハンチ厚)
            pP(1).x = LR : pP(1).y = pP(0).y
            pPrn.LineD(pP(0), pP(1), 2, 1)
            pP(0).x = dX1 + LB(eszハンチ厚) : pP(0).y = U
            pP(1).x = LR : pP(1).y = pP(0).y
            pPrn.LineD(pP(0), pP(1), 2, 1)

        End If
        '寸法
        If vDrawFlag And enmDrawFlag.edf寸法 Then
            ' A vertical line through the midpoint W, extended past the bottom and top by 10% of
            ' the height. With UD 0 and UP 2.0 it runs from -0.2 to 2.2.
            pP(0).x = W
            pP(0).y = UD - (UP - UD) * 0.1
            pP(1).x = W
            pP(1).y = UP + (UP - UD) * 0.1
            pPrn.LineD(pP(0), pP(1), 3, 1)
            ' With 形状種類 = 3, only the total height is dimensioned. For every other type, the total
            ' height moves out to offset -200 and the footing breakdown goes inside at -100.
            If LB.形状種類 = 3 Then
                pP(0).x = L : pP(0).y = UD
                pP(1).x = LR : pP(1).y = UP
                SKei = Format2(LB(esz全高さ), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 2)
            Else
                pP(0).x = L : pP(0).y = UD
                pP(1).x = LR : pP(1).y = UP
                SKei = Format2(LB(esz全高さ), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2)


                pP(0).x = L : pP(0).y = UD
                pP(1).x = L : pP(1).y = WF
                SKei = Format2(LB(eszフーチング厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 2)

                ' Here the hunch dimension is measured from WF1 down to WF, and it is drawn with
                ' placement argument 6 where its neighbours use 2.
                pP(0).x = L : pP(0).y = WF1
                pP(1).x = L : pP(1).y = WF
                SKei = Format2(LB(eszフーチングハンチ), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6)
                pP(0).x = L : pP(0).y = WF1
                pP(1).x = L : pP(1).y = UP
                ' The upper part is whatever height is left. For example, 全高さ 2.0 minus 0.3 minus
                ' 0.2 gives 1.7, which matches the span from WF1 to UP.
                SKei = Format2(LB(esz全高さ) - LB(eszフーチング厚) - LB(eszフーチングハンチ), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 2)
            End If
            ' The total width is dimensioned along the top edge at offset 200, outside the finer
            ' breakdown drawn at offset 100 below.
            pP(0).y = UP : pP(0).x = L
            pP(1).y = UP : pP(1).x = LR
            SKei = Format2(LB(esz全巾), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), 200, SKei, 4)

            If LB.NFhk = 0 Then        '内穴===0
                Dim dW As Double
                ' In the single-buttress case the width splits as dW, hunch, wall, hunch, dW. For
                ' example, (3.0 - 0.4 - 0.4) / 2 = 1.1, and 1.1 + 0.2 + 0.4 + 0.2 + 1.1 = 3.0 =
                ' 全巾.
                dW = (LB(esz全巾) - LB(eszハンチ厚) * 2 - LB(esz扶壁厚)) / 2
                pP(0).y = UP : pP(0).x = L
                pP(1).y = UP : pP(1).x = L + dW
                SKei = Format2(dW, LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)
                pP(0).y = UP : pP(0).x = LR
                pP(1).y = UP : pP(1).x = LR - dW
                SKei = Format2(dW, LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)


                ' The wall-thickness dimension spans between the inner ends of the two hunches,
                ' which are W1 and W2 from the drawing step.
                pP(0).y = UP : pP(0).x = L + dW + LB(eszハンチ厚)
                pP(1).y = UP : pP(1).x = LR - dW - LB(eszハンチ厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)

                ' The hunch widths are measured next to each dW segment, with placement argument 8
                ' rather than the 4 used for the wider segments.
                pP(0).y = UP : pP(0).x = L + dW
                pP(1).y = UP : pP(1).x = L + dW + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 8, , 60)
                pP(0).y = UP : pP(0).x = LR - dW
                pP(1).y = UP : pP(1).x = LR - dW - LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 8, , 60)
            Else
                Dim dW As Double
                ' In the two-buttress case the dimensions chain from left to right. Each MeasureW
                ' starts where the previous one ended, by reusing pP(0) and pP(1) alternately as
                ' the moving end.
                dW = LB(esz張出長) - LB(esz扶壁厚) / 2 - LB(eszハンチ厚)
                pP(0).y = UP : pP(0).x = L
                pP(1).y = UP : pP(1).x = L + dW
                SKei = Format2(dW, LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)
                ' Arguments are passed as pP(1), pP(0) here because pP(1) holds the end of the
                ' previous segment, so the hunch measurement keeps the left-to-right order.
                pP(0).y = UP : pP(0).x = pP(1).x + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(1), pP(0), 100, SKei, 8, , 60)

                pP(1).y = UP : pP(1).x = pP(0).x + LB(esz扶壁厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)
                pP(0).y = UP : pP(0).x = pP(1).x + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(1), pP(0), 100, SKei, 8, , 60)

                ' The clear gap between the two buttresses is the spacing minus one wall thickness
                ' and the two hunches beside it. For example, 3.0 - 0.4 - 2 × 0.2 = 2.2.
                dW = LB(esz扶壁間長) - LB(eszハンチ厚) * 2 - LB(esz扶壁厚)
                pP(1).y = UP : pP(1).x = pP(0).x + dW
                SKei = Format2(dW, LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)
                pP(0).y = UP : pP(0).x = pP(1).x + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(1), pP(0), 100, SKei, 8, , 60)

                pP(1).y = UP : pP(1).x = pP(0).x + LB(esz扶壁厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)

                pP(0).y = UP : pP(0).x = pP(1).x + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureW(pP(1), pP(0), 100, SKei, 8, , 60)

                ' The last segment reuses the 張出長 formula from the left end. The chain totals 2 ×
                ' 張出長 + 扶壁間長.
                dW = LB(esz張出長) - LB(esz扶壁厚) / 2 - LB(eszハンチ厚)
                pP(1).y = UP : pP(1).x = pP(0).x + dW
                SKei = Format2(dW, LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, , 60)
            End If
        End If

    End Sub

    '''' <summary>
    '''' ブロック図Side作成
    '''' </summary>
    Public Function BlockSide1(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As enmDrawFlag)
        ' Unlike the front and top views, the data rectangle comes from the caller's DataRect. The
        ' function returns the result of GraphX at the end.
        Dim pPrn As New CPrnGraph

        'フレームのセット
        pPrn.SetFileNo(fno)
        pPrn.SetFrame(P0, G_Width, G_Height)
        pPrn.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
        'スケール合わせ
        pPrn.GraphFrameAdjust(AdjustType, cmnScale)
        'フレームの書き込み
        pPrn.Drawframe(False)

        Dim pP(10) As CPoint
        Dim i As Integer
        For i = 0 To pP.Length - 1
            pP(i) = New CPoint
        Next

        Dim xMax As Double, xMin As Double, _
        xFMax As Double, xFMin As Double, _
        UD As Double, UP As Double, U As Double, _
        W As Double, W1 As Double

        xMin = 0
        ' x runs from 0 to esz全奥行. xFMax is the footing length, and xFMin is that plus the front
        ' wall thickness, i.e. the back face of the front wall.
        xMax = LB(esz全奥行)
        xFMax = LB(eszフーチング長)
        xFMin = xFMax + LB(esz前壁厚)

        UD = 0
        UP = LB(esz全高さ)
        U = UD + LB(esz底版厚)
        ' Here W and W1 are heights, not widths: the tops of the footing and of its hunch, as in
        ' the front view's WF and WF1.
        W = UD + LB(eszフーチング厚)
        W1 = UD + LB(eszフーチング厚) + LB(eszフーチングハンチ)


        '本体形状
        pP(0).x = xFMax
        pP(0).y = W1
        pP(1).x = xFMax
        pP(1).y = UP
        pP(2).x = xFMin + LB(eszハンチ厚)
        pP(2).y = UP
        pP(3).x = xFMin + LB(esz扶壁頂長)
        pP(3).y = UP
        pP(4).x = xMax
        pP(4).y = U + LB(esz扶壁背高)
        pP(5).x = xMax
        pP(5).y = U
        pP(6).x = xMax
        pP(6).y = UD
        pP(7).x = xMin
        pP(7).y = UD
        pP(8).x = xMin
        pP(8).y = W
        pPrn.PolylineD(pP, 9, False, , 5)
        ' 形状種類 0 joins the footing top to the wall with one straight slope. 形状種類 1 runs flat to
        ' xFMax - ハンチ厚 and then slopes up. Other types leave the gap open.
        If LB.形状種類 = 0 Then
            'カウンタ式
            pP(0).x = xMin
            pP(0).y = W
            pP(1).x = xFMax
            pP(1).y = W1
            pPrn.LineD(pP(0), pP(1), 0, 5)
        ElseIf LB.形状種類 = 1 Then
            pP(0).x = xMin
            pP(0).y = W
            pP(1).x = xFMax - LB(eszハンチ厚)
            pP(1).y = W
            pP(2).x = xFMax
            pP(2).y = W1
            pPrn.LineD(pP(0), pP(1), 0, 5)
            pPrn.LineD(pP(1), pP(2), 0, 5)
        End If
        '前面の扶壁
        pP(0).x = xFMin
        pP(0).y = UP
        pP(1).x = xFMin
        pP(1).y = U + LB(eszハンチ厚)
        pP(2).x = xFMin + LB(eszハンチ厚)
        pP(2).y = U
        pP(3).x = xMax
        pP(3).y = U
        For i = 0 To 2
            pPrn.LineD(pP(i), pP(i + 1), 0, 4)
        Next
        pP(0).x = xFMin + LB(eszハンチ厚)
        pP(0).y = UP
        pP(1).x = xFMin + LB(eszハンチ厚)
        pP(1).y = U
        pPrn.LineD(pP(0), pP(1), 0, 3)
        pP(0).x = xFMin
        pP(0).y = U + LB(eszハンチ厚)
        ' The upper hunch line stops HnL_X short of xMax instead of reaching the back edge.
        pP(1).x = xMax - HnL_X
        pP(1).y = U + LB(eszハンチ厚)
        pPrn.LineD(pP(0), pP(1), 0, 3)
        '────────────────────────
        '
        '寸法描画
        Dim SKei As String
        ' In VB.NET all four names are Double and start at 0. W2 stays 0 unless one of the blocks
        ' below assigns it, and W5 is never changed before it is used.
        Dim W2, W3, W4, W5 As Double
        W4 = 0
        W5 = 0

        ' And binds tighter than Or, so this reads as (flag And A) Or (flag And B) ... and is
        ' non-zero when any of the four bits is set.
        If vDrawFlag And enmDrawFlag.edf寸法 _
        Or vDrawFlag And enmDrawFlag.edf有効高3 _
        Or vDrawFlag And enmDrawFlag.edf有効高 _
        Or vDrawFlag And enmDrawFlag.edf有効高2 _
        Then
            ' As in the front view, type 3 keeps the total height at offset -100, while other
            ' types push it out to -200.
            If LB.形状種類 = 3 Then
                pP(0).x = xMin
                pP(0).y = UD
                pP(1).x = xFMax
                pP(1).y = UP
                SKei = Format2(LB(esz全高さ), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 2)
            Else
                pP(0).x = xMin
                pP(0).y = UD
                pP(1).x = xFMax
                pP(1).y = UP
                SKei = Format2(LB(esz全高さ), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2)
            End If
            ' Top-edge chain: first the full span from the wall face to the back at offset 200,
            ' then the wall thickness, crown length and remaining slope at offset 100.
            pP(0).x = xFMax
            pP(0).y = UP
            pP(1).x = xMax
            pP(1).y = U + LB(esz扶壁背高)
            SKei = Format2(LB(esz全奥行) - LB(eszフーチング長), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), 200, SKei, 4)

            pP(0).x = xFMax
            pP(0).y = UP
            pP(1).x = xFMax + LB(esz前壁厚)
            pP(1).y = pP(0).y
            SKei = Format2(LB(esz前壁厚), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4)

            pP(0).x = xFMin
            pP(0).y = UP
            pP(1).x = xFMin + LB(esz扶壁頂長)
            pP(1).y = UP
            SKei = Format2(LB(esz扶壁頂長), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 8)

            pP(0).x = xMax
            pP(0).y = U + LB(esz扶壁背高)
            pP(1).x = xFMin + LB(esz扶壁頂長)
            pP(1).y = UP
            ' The sloping back's width is what is left of the depth. For example, 全奥行 4.0 - フーチング長
            ' 1.0 - 前壁厚 0.4 - 扶壁頂長 0.6 = 2.0.
            SKei = Format2(LB(esz全奥行) - LB(eszフーチング長) - LB(esz前壁厚) - LB(esz扶壁頂長), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4)

            ' Bottom-edge chain. Type 3 shows only the total depth. Other types show the total at
            ' -300 and split it at -200 into footing length and the rest.
            If LB.形状種類 = 3 Then
                pP(0).y = UD
                pP(0).x = xMin
                pP(1).y = UD
                pP(1).x = xMax
                SKei = Format2(LB(esz全奥行), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)
            Else
                pP(0).y = UD
                pP(0).x = xMin
                pP(1).y = UD
                pP(1).x = xMax
                SKei = Format2(LB(esz全奥行), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -300, SKei, 4)
                pP(0).y = UD
                pP(0).x = xMin
                pP(1).y = UD
                pP(1).x = xMin + LB(eszフーチング長)
                SKei = Format2(LB(eszフーチング長), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)
                pP(0).y = UD
                pP(0).x = xMin + LB(eszフーチング長)
                pP(1).y = UD
                pP(1).x = xMax
                SKei = Format2(LB(esz全奥行) - LB(eszフーチング長), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)
            End If
            ' The innermost bottom row, at -100, splits the part behind the footing into
            ' front-wall thickness and remaining depth. This row is drawn for every type.
            pP(0).y = UD
            pP(0).x = xMin + LB(eszフーチング長)
            pP(1).y = UD
            pP(1).x = xMin + LB(eszフーチング長) + LB(esz前壁厚)
            SKei = Format2(LB(esz前壁厚), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)
            pP(0).y = UD
            pP(0).x = xMin + LB(eszフーチング長) + LB(esz前壁厚)
            pP(1).y = UD
            pP(1).x = xMax
            SKei = Format2(LB(esz全奥行) - LB(eszフーチング長) - LB(esz前壁厚), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)

            pP(0).x = xMax
            pP(0).y = UD
            pP(1).x = xMax
            pP(1).y = U
            SKei = Format2(LB(esz底版厚), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2)
            ' The back-height dimension is skipped when 扶壁背高 is effectively zero, so a zero-length
            ' MeasureH is never drawn.
            If LB(esz扶壁背高) > 0.0001 Then
                pP(0).x = xMax
                pP(0).y = U
                pP(1).x = xMax
                pP(1).y = U + LB(esz扶壁背高)
                SKei = Format2(LB(esz扶壁背高), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 6)
            End If

            ' W2 = 250 is handed to 潮位Draw and 標高Draw below. If none of the four flags was set,
            ' they receive 0 instead.
            W2 = 250
        End If
        '外角の表示
        If vDrawFlag And enmDrawFlag.edf寸法 Then
            ' The footing dimensions on the left are drawn only for types other than 3.
            If LB.形状種類 <> 3 Then

                pP(0).x = xMin
                pP(0).y = UD
                pP(1).x = xMin
                pP(1).y = W
                SKei = Format2(LB(eszフーチング厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 2)

                pP(0).x = xFMax
                pP(0).y = W1
                pP(1).x = xMin
                pP(1).y = W
                SKei = Format2(LB(eszフーチングハンチ), LB.fmt寸法2)
                ' The value MeasureH returns for the hunch is stored in W4 and passed as the extra
                ' argument of the next MeasureH, which measures from W1 up to UP.
                W4 = pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6)
                pP(0).x = xFMax
                pP(0).y = W1
                pP(1).x = xFMax
                pP(1).y = UP
                SKei = Format2(LB(esz全高さ) - LB(eszフーチング厚) - LB(eszフーチングハンチ), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6, W4)
            End If
            ' The hunch width is placed a third of the way up the height, at offset 0 so it sits
            ' on the geometry.
            pP(0).y = (UP + UD) / 3
            pP(0).x = xMin + LB(eszフーチング長) + LB(esz前壁厚)
            pP(1).y = (UP + UD) / 3
            pP(1).x = xMin + LB(eszフーチング長) + LB(esz前壁厚) + LB(eszハンチ厚)
            SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), 0, SKei, 4)

            ' The hunch height is dimensioned two thirds of the way along the depth, also at
            ' offset 0.
            pP(0).x = xMin + LB(esz全奥行) * 2 / 3
            pP(0).y = U
            pP(1).x = xMin + LB(esz全奥行) * 2 / 3
            pP(1).y = U + LB(eszハンチ厚)
            SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), 0, SKei, 2)

        End If

        ' The effective-height sections: (A) always, (B) when 検討扶壁数 > 1, and (C) when 検討扶壁数 = 3.
        If vDrawFlag And enmDrawFlag.edf有効高 _
          Or vDrawFlag And enmDrawFlag.edf有効高2 _
          Or vDrawFlag And enmDrawFlag.edf有効高3 _
          Then
            pP(0).x = xMin
            pP(0).y = UD
            pP(1).x = xFMax
            pP(1).y = U
            SKei = Format2(LB(esz底版厚), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -100, SKei, 2)
            '
            pP(0).x = xFMax
            pP(0).y = U
            pP(1).x = xMin
            ' With more than one section, (A) ends at U + 検討扶壁(0). Otherwise it runs all the way
            ' to UP. For example, U 0.5 and 検討扶壁(0) 1.0 give a top of 1.5.
            If LB.検討扶壁数 > 1 Then
                pP(1).y = U + LB.検討扶壁(0)
            Else
                pP(1).y = UP
            End If
            SKei = Format2(pP(1).y - pP(0).y, LB.fmt寸法2)
            ' W3 keeps the value MeasureH returns for section (A), and sections (B) and (C) pass
            ' it back to MeasureH.
            W3 = pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6)
            pP(0).x = xFMax
            pP(0).y = (pP(0).y + pP(1).y) / 2
            ' pP(0) is moved to the middle of the span before GraphPoint. The section label is
            ' then placed at pP(1) moved 80 left in x.
            pPrn.GraphPoint(pP(0), pP(1))
            pP(1).x = pP(1).x - 80
            pPrn.TextG("(Ａ)", pP(1), 6)

            pP(0).x = xFMax
            pP(1).x = xMin
            ' With three sections, (B) runs between the two boundaries. With exactly two, it runs
            ' from 検討扶壁(0) to UP. With 0 or 1, pP(0).y and pP(1).y are not reset here, and the If
            ' below skips (B).
            If LB.検討扶壁数 = 3 Then
                pP(0).y = U + LB.検討扶壁(0)
                pP(1).y = U + LB.検討扶壁(1)
            ElseIf LB.検討扶壁数 >= 2 Then
                pP(0).y = U + LB.検討扶壁(0)
                pP(1).y = UP
            End If
            If LB.検討扶壁数 > 1 Then
                SKei = Format2(pP(1).y - pP(0).y, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6, W3)
                pP(0).x = xFMax
                pP(0).y = (pP(0).y + pP(1).y) / 2
                pPrn.GraphPoint(pP(0), pP(1))
                pP(1).x = pP(1).x - 80
                pPrn.TextG("(Ｂ)", pP(1), 6)
            End If

            ' Section (C) exists only for three sections and always ends at UP.
            If LB.検討扶壁数 = 3 Then
                pP(0).x = xFMax
                pP(0).y = U + LB.検討扶壁(1)
                pP(1).x = xMin
                pP(1).y = UP
                SKei = Format2(pP(1).y - pP(0).y, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6, W3)
                pP(0).x = xFMax
                pP(0).y = (pP(0).y + pP(1).y) / 2
                pPrn.GraphPoint(pP(0), pP(1))
                pP(1).x = pP(1).x - 80
                pPrn.TextG("(Ｃ)", pP(1), 6)
            End If
            ' The three effective-height routines are exclusive. If several flags are set, edf有効高
            ' wins, then edf有効高2, then edf有効高3.
            If vDrawFlag And enmDrawFlag.edf有効高 Then
                EffectiveHigh(pPrn)
            ElseIf vDrawFlag And enmDrawFlag.edf有効高2 Then
                EffectiveHigh2(pPrn)
            ElseIf vDrawFlag And enmDrawFlag.edf有効高3 Then
                EffectiveHigh3(pPrn)
            End If

        End If

        '潮位表示
        If vDrawFlag And enmDrawFlag.edf潮位 Then
            潮位Draw(pPrn, xMin, enm位置.eps右, W2)
        End If
        '標高表示
        If vDrawFlag And enmDrawFlag.edf標高 Then
            ' 標高Draw returns a new W2 that replaces the old one. The 潮位Draw call above only reads
            ' W2.
            W2 = 標高Draw(pPrn, xMin, enm位置.eps右, W2)
        End If
        '検討位置表示
        If vDrawFlag And enmDrawFlag.edf検討位置 Then
            検討位置前Draw(pPrn, xMax, enm位置.eps左, W5)
        End If

        '底版標高・盛土高Draw１ 
        If vDrawFlag And enmDrawFlag.edf底版 Then
            ' Every elevation from 形状標高 and 潮位 has 据付高 subtracted, which puts it in the drawing's
            ' coordinates. For example, 天端高 5.0 and 据付高 2.0 give y = 3.0.
            pP(0).x = xFMax : pP(0).y = UP
            pP(1).x = xFMax : pP(1).y = LB.形状標高(enm標高.ehk天端高) - LB.据付高
            pP(2).x = xFMax + 0.5 : pP(2).y = pP(1).y
            ' The x step of the slope is 0.3 times the rise plus 0.2. For example, a rise of 1.0
            ' moves pP(3) 0.36 right of pP(2).
            pP(3).x = pP(2).x + (pP(1).y - pP(0).y + 0.2) * 0.3 : pP(3).y = UP - 0.2
            pP(4).x = xFMax + LB(esz前壁厚) : pP(4).y = pP(3).y
            pPrn.PolylineD(pP, 5, , , 5)
            ' pP(0) and pP(1) mark the crown and fill levels, and 上載荷重Draw receives them as its
            ' two reference points.
            pP(0).x = xFMax : pP(0).y = LB.形状標高(enm標高.ehk天端高) - LB.据付高
            pP(1).x = xMax : pP(1).y = LB.形状標高(enm標高.ehk盛土高) - LB.据付高
            '上載荷重 Draw　追加
            上載荷重Draw(pPrn, pP(0), pP(1))
            ' The elevation labels print the raw elevation values with fmt潮位, while their
            ' positions use the values after 据付高 is subtracted.
            pP(0).x = xMin : pP(0).y = LB.形状標高(enm標高.ehk天端高) - LB.据付高
            SKei = Format2(LB.形状標高(enm標高.ehk天端高), LB.fmt潮位)
            pPrn.TextD(SKei, pP(0), 7)
            pP(0).x = xMax : pP(0).y = LB.形状標高(enm標高.ehk盛土高) - LB.据付高
            SKei = Format2(LB.形状標高(enm標高.ehk盛土高), LB.fmt潮位)
            pPrn.TextD(SKei, pP(0), 1)
            ' A horizontal line across the full depth at the level of 潮位(2).
            pP(0).x = xMin : pP(0).y = LB.潮位(2) - LB.据付高
            pP(1).x = xMax : pP(1).y = LB.潮位(2) - LB.据付高
            pPrn.LineD(pP(0), pP(1), 0, 1)

            '
            Dim dDns As Double, dT As Double
            Dim ePlace As enm位置
            ePlace = enm位置.eps左中
            ' The layer thickness stack is drawn only when CountDosou() reports two or more.
            Dim Nto As Integer = CountDosou()
            If Nto >= 2 Then
                '質量分
                dT = Kjb.D4H(LB.検討底版 + 1, 0, 1)
                pP(0).x = xMax
                pP(0).y = LB.形状標高(enm標高.ehk盛土高) - LB.据付高 - dT
                pP(1).x = xMax
                pP(1).y = LB.形状標高(enm標高.ehk盛土高) - LB.据付高
                SKei = Format2(dT, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 400, SKei, ePlace)

                ' dDns is the running top of the next layer and moves down by each thickness that
                ' is drawn. It restarts below the fill level at the amount GetDHaba returns.
                dDns = LB.形状標高(enm標高.ehk盛土高) - LB.据付高 - GetDHaba(LB.形状標高(enm標高.ehk盛土高), LB.潮位(2), 1, 1)

                dT = Kjb.D4H(LB.検討底版 + 1, 0, 0)
                If dT > 0 Then
                    pP(0).x = xMax
                    pP(0).y = dDns - dT
                    pP(1).x = xMax
                    pP(1).y = dDns
                    SKei = Format2(dT, LB.fmt寸法2)
                    ' Each drawn thickness flips the label between eps左中 and eps右中, so
                    ' neighbouring dimensions alternate sides. The first conditional one lands on
                    ' the right.
                    If ePlace = enm位置.eps左中 Then
                        ePlace = enm位置.eps右中
                    Else
                        ePlace = enm位置.eps左中
                    End If
                    pPrn.MeasureH(pP(0), pP(1), 400, SKei, ePlace)
                    dDns -= dT
                End If

                '水位差分
                dT = Kjb.D4H(LB.検討底版 + 1, 1, 1)
                If dT > 0 Then
                    pP(0).x = xMax
                    pP(0).y = dDns - dT
                    pP(1).x = xMax
                    pP(1).y = dDns
                    SKei = Format2(dT, LB.fmt寸法2)
                    If ePlace = enm位置.eps左中 Then
                        ePlace = enm位置.eps右中
                    Else
                        ePlace = enm位置.eps左中
                    End If
                    pPrn.MeasureH(pP(0), pP(1), 400, SKei, ePlace)
                    dDns -= dT
                End If

                dT = Kjb.D4H(LB.検討底版 + 1, 1, 0)
                If dT > 0 Then
                    pP(0).x = xMax
                    pP(0).y = dDns - dT
                    pP(1).x = xMax
                    pP(1).y = dDns
                    SKei = Format2(dT, LB.fmt寸法2)
                    If ePlace = enm位置.eps左中 Then
                        ePlace = enm位置.eps右中
                    Else
                        ePlace = enm位置.eps左中
                    End If
                    pPrn.MeasureH(pP(0), pP(1), 400, SKei, ePlace)
                    dDns -= dT
                End If

                ' The third pair of thicknesses is drawn only when CountDosou() returns exactly 3.
                If CountDosou() = 3 Then
                    dT = Kjb.D4H(LB.検討底版 + 1, 2, 1)
                    If dT > 0 Then
                        pP(0).x = xMax
                        pP(0).y = dDns - dT
                        pP(1).x = xMax
                        pP(1).y = dDns
                        SKei = Format2(dT, LB.fmt寸法2)
                        If ePlace = enm位置.eps左中 Then
                            ePlace = enm位置.eps右中
                        Else
                            ePlace = enm位置.eps左中
                        End If
                        pPrn.MeasureH(pP(0), pP(1), 400, SKei, ePlace)
                        dDns -= dT
                    End If
                    dT = Kjb.D4H(LB.検討底版 + 1, 2, 0)
                    If dT > 0 Then
                        pP(0).x = xMax
                        pP(0).y = dDns - dT
                        pP(1).x = xMax
                        pP(1).y = dDns
                        SKei = Format2(dT, LB.fmt寸法2)
                        If ePlace = enm位置.eps左中 Then
                            ePlace = enm位置.eps右中
                        Else
                            ePlace = enm位置.eps左中
                        End If
                        pPrn.MeasureH(pP(0), pP(1), 400, SKei, ePlace)
                        dDns -= dT
                    End If
                End If
            End If

            ' The level dimensions on the right edge: fill height overall at 300, then slab,
            ' slab-to-tide and tide-to-fill at 200, and tide-to-crown at 100.
            pP(0).x = xMax
            pP(0).y = UD
            pP(1).x = xMax
            pP(1).y = LB.形状標高(enm標高.ehk盛土高) - LB.据付高
            SKei = Format2(LB.形状標高(enm標高.ehk盛土高) - LB.据付高, LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), 300, SKei)

            pP(0).x = xMax
            pP(0).y = UD
            pP(1).x = xMax
            pP(1).y = U
            SKei = Format2(LB(esz底版厚), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), 200, SKei, 6)

            pP(0).x = xMax
            pP(0).y = U
            pP(1).x = xMax
            pP(1).y = LB.潮位(2) - LB.据付高
            ' The label subtracts 底版厚 because the span starts at U, the slab top, rather than at
            ' UD.
            SKei = Format2(LB.潮位(2) - LB.据付高 - LB(esz底版厚), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), 200, SKei)

            pP(0).x = xMax
            pP(0).y = LB.潮位(2) - LB.据付高
            pP(1).x = xMax
            pP(1).y = LB.形状標高(enm標高.ehk盛土高) - LB.据付高
            SKei = Format2(LB.形状標高(enm標高.ehk盛土高) - LB.潮位(2), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), 200, SKei)

            pP(0).x = xMax
            pP(0).y = LB.潮位(2) - LB.据付高
            pP(1).x = xMax
            pP(1).y = LB.形状標高(enm標高.ehk天端高) - LB.据付高
            SKei = Format2(LB.形状標高(enm標高.ehk天端高) - LB.潮位(2), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), 100, SKei)

            pP(0).x = xMin
            pP(0).y = UD
            pP(1).x = xMax
            pP(1).y = UD
            SKei = Format2(LB(esz全奥行), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)

            Dim dh As Double
            ' The first bottom segment has length dh. TeiSt = 0 takes eszC前壁水平中央, and any other
            ' value takes フーチング長.
            If LB.TeiSt = 0 Then
                dh = LB(eszC前壁水平中央)
            Else
                dh = LB(eszフーチング長)
            End If
            pP(0).x = xMin
            pP(0).y = UD
            pP(1).x = xMin + dh
            pP(1).y = UD
            SKei = Format2(dh, LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 8)

            ' When 検討底版 = 1, two eszC底版半分 segments follow dh, the second ending at xMax. Otherwise
            ' one segment covers the rest.
            If LB.検討底版 = 1 Then
                Dim dw2 As Double
                If LB.TeiSt = 0 Then
                    dw2 = LB(eszC前壁水平中央) + LB(eszC底版半分)
                Else
                    dw2 = LB(eszフーチング長) + LB(eszC底版半分)
                End If
                pP(0).x = xMin + dh
                pP(0).y = UD
                pP(1).x = xMin + dw2
                pP(1).y = UD
                SKei = Format2(LB(eszC底版半分), LB.fmt寸法)
                pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)

                pP(0).x = xMin + dw2
                pP(0).y = UD
                pP(1).x = xMax
                pP(1).y = UD
                SKei = Format2(LB(eszC底版半分), LB.fmt寸法)
                pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)
            Else
                pP(0).x = xMin + dh
                pP(0).y = UD
                pP(1).x = xMax
                pP(1).y = UD
                ' The label is the remaining depth. For example, xMax 4.0 and dh 1.2 give 2.8.
                SKei = Format2(xMax - dh, LB.fmt寸法)
                pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)
            End If
        End If
        'フーチング
        If vDrawFlag And enmDrawFlag.edfフーチング Then
            ' The footing layer repeats the footing and total-depth dimensions, and is independent
            ' of the edf寸法 block, which draws similar ones.
            pP(0).x = xMin
            pP(0).y = UD
            pP(1).x = xMin
            pP(1).y = W
            SKei = Format2(LB(eszフーチング厚), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -100, SKei, 2)

            pP(0).x = xFMax
            pP(0).y = W1
            pP(1).x = xMin
            pP(1).y = W
            SKei = Format2(LB(eszフーチングハンチ), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6)

            pP(0).x = xMin
            pP(0).y = UD
            pP(1).x = xMax
            pP(1).y = UD
            SKei = Format2(LB(esz全奥行), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)

            ' The depth is split at フーチング長: the footing on the left with placement 8, and the rest
            ' on the right.
            Dim dH1 As Double = LB(eszフーチング長)
            pP(0).x = xMin
            pP(0).y = UD
            pP(1).x = xMin + dH1
            pP(1).y = UD
            SKei = Format2(dH1, LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 8)
            pP(0).x = xMin + dH1
            pP(0).y = UD
            pP(1).x = xMax
            pP(1).y = UD
            SKei = Format2(LB(esz全奥行) - LB(eszフーチング長), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)
        End If


        If vDrawFlag And enmDrawFlag.edf重心 Then
            CenterGravity1(pPrn)
        End If

        If vDrawFlag And enmDrawFlag.edf吊筋 Then
            ' The three points X1,Y1 / X0,Y0 / X2,Y2 are drawn as a single bent line with X0,Y0 at
            ' the bend, as passed to PolylineD.
            pP(0).x = LB.吊筋(etk吊筋.etkX1)
            pP(0).y = LB.吊筋(etk吊筋.etkY1)

            pP(1).x = LB.吊筋(etk吊筋.etkX0)
            pP(1).y = LB.吊筋(etk吊筋.etkY0)

            pP(2).x = LB.吊筋(etk吊筋.etkX2)
            pP(2).y = LB.吊筋(etk吊筋.etkY2)
            ' When 吊筋状態 = 1, a circle of radius ハンチ厚 / 2 is drawn at the X2,Y2 end.
            If LB.吊筋状態 = 1 Then
                pPrn.CircleD(pP(2), LB(eszハンチ厚) / 2, 1)
            End If
            pPrn.PolylineD(pP, 3, False, , 5)


            ' The MeasureH return value is kept in W2 and passed to the next height dimension,
            ' which measures from the top down to the X0,Y0 point but shows etkh1 as its label.
            pP(0).y = UD
            pP(0).x = xMin
            pP(1).y = UP
            pP(1).x = xFMax
            SKei = Format2(LB(esz全高さ), LB.fmt寸法2)
            W2 = pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2)

            pP(0).x = xFMax
            pP(0).y = UP
            pP(1).x = LB.吊筋(etk吊筋.etkX0)
            pP(1).y = LB.吊筋(etk吊筋.etkY0)
            SKei = Format2(LB.吊筋(etk吊筋.etkh1), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2, W2)


            ' On the right side, the value returned for the height of X2,Y2 is chained the same
            ' way into the dimension from X2 to X0.
            pP(0).x = xMax
            pP(0).y = UD
            pP(1).x = LB.吊筋(etk吊筋.etkX2)
            pP(1).y = LB.吊筋(etk吊筋.etkY2)
            SKei = Format2(LB.吊筋(etk吊筋.etkY2), LB.fmt寸法2)
            W2 = pPrn.MeasureH(pP(0), pP(1), +200, SKei, 2)

            pP(0).x = LB.吊筋(etk吊筋.etkX2)
            pP(0).y = LB.吊筋(etk吊筋.etkY2)
            pP(1).x = LB.吊筋(etk吊筋.etkX0)
            pP(1).y = LB.吊筋(etk吊筋.etkY0)
            SKei = Format2(LB.吊筋(etk吊筋.etkY0) - LB.吊筋(etk吊筋.etkY2), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), +200, SKei, 2, W2)


            ' The horizontal positions are given from y = フーチング厚 and from the back height, at
            ' offset 200 for the split at X0 and offset 100 for the finer split.
            pP(0).x = xMin
            pP(0).y = LB(eszフーチング厚)
            pP(1).x = LB.吊筋(etk吊筋.etkX0)
            pP(1).y = LB.吊筋(etk吊筋.etkY0)
            SKei = Format2(LB.吊筋(etk吊筋.etkX0), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 200, SKei)

            pP(0).x = LB.吊筋(etk吊筋.etkX0)
            pP(0).y = LB.吊筋(etk吊筋.etkY0)
            pP(1).x = xMax
            pP(1).y = LB(esz底版厚) + LB(esz扶壁背高)
            SKei = Format2(xMax - LB.吊筋(etk吊筋.etkX0), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 200, SKei)

            pP(0).x = LB.吊筋(etk吊筋.etkX1)
            pP(0).y = LB.吊筋(etk吊筋.etkY1)
            pP(1).x = LB.吊筋(etk吊筋.etkX0)
            pP(1).y = LB.吊筋(etk吊筋.etkY0)
            SKei = Format2(LB.吊筋(etk吊筋.etkX0) - LB.吊筋(etk吊筋.etkX1), LB.fmt寸法)
            ' W1 is reused here for the value returned by MeasureW. Its earlier footing-hunch
            ' height is not read again after this point.
            W1 = pPrn.MeasureW(pP(0), pP(1), 100, SKei)


            pP(0).x = xMin
            pP(0).y = LB(eszフーチング厚)
            pP(1).x = LB.吊筋(etk吊筋.etkX1)
            pP(1).y = LB.吊筋(etk吊筋.etkY0)
            SKei = Format2(LB.吊筋(etk吊筋.etkX1) - xMin, LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 8, W1)

            pP(0).x = LB.吊筋(etk吊筋.etkX0)
            pP(0).y = LB.吊筋(etk吊筋.etkY0)
            pP(1).x = LB.吊筋(etk吊筋.etkX2)
            pP(1).y = LB.吊筋(etk吊筋.etkY2)
            SKei = Format2(LB.吊筋(etk吊筋.etkX2) - LB.吊筋(etk吊筋.etkX0), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 8, W1)

            pP(0).x = LB.吊筋(etk吊筋.etkX2)
            pP(0).y = LB.吊筋(etk吊筋.etkY2)
            pP(1).x = xMax
            pP(1).y = LB(esz底版厚) + LB(esz扶壁背高)
            SKei = Format2(xMax - LB.吊筋(etk吊筋.etkX2), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4, W1)

            pP(0).x = LB.吊筋(etk吊筋.etkX0)
            pP(0).y = LB.吊筋(etk吊筋.etkY0)
            pP(1).x = LB.吊筋(etk吊筋.etkX0)
            pP(1).y = UP
            ' Two points derived with LineWasPoint1 at 10 and 80 along the vertical from X0 to UP
            ' give a short vertical reference line for the angle marks.
            Math01.LineWasPoint1(pP(0), pP(1), 10, pP(2))
            Math01.LineWasPoint1(pP(0), pP(1), 80, pP(3))
            pPrn.LineD(pP(2), pP(3), 0, 1)

            Dim W6 As Double
            ' W6 = 0.7 × etkh1. For example, etkh1 1.0 gives 0.7. LineWasPoint2 derives pP(4) to
            ' pP(6) from X0 toward the point straight below it, toward X1 and toward X2.
            W6 = LB.吊筋(etk吊筋.etkh1) * 0.7
            pP(0).x = LB.吊筋(etk吊筋.etkX0)
            pP(0).y = LB.吊筋(etk吊筋.etkY0)
            pP(1).x = LB.吊筋(etk吊筋.etkX1)
            pP(1).y = LB.吊筋(etk吊筋.etkY1)
            pP(2).x = LB.吊筋(etk吊筋.etkX2)
            pP(2).y = LB.吊筋(etk吊筋.etkY2)
            pP(3).x = LB.吊筋(etk吊筋.etkX0)
            pP(3).y = 0
            Math01.LineWasPoint2(pP(0), pP(3), W6, pP(4))
            Math01.LineWasPoint2(pP(0), pP(1), W6, pP(5))
            Math01.LineWasPoint2(pP(0), pP(2), W6, pP(6))
            pPrn.LineYaD(pP(4), pP(5))
            pPrn.LineYaD(pP(4), pP(6))

            pPrn.TextD("θ1", pP(4), 5, , 70)
            pPrn.TextD("θ2", pP(4), 3, , 70)
            pPrn.TextD("θ3", pP(5), 7, , 70)
            ' The θ4 label is written only when 吊筋数 is not 0.
            If LB.吊筋数 <> 0 Then
                pPrn.TextD("θ4", pP(6), 1, , 70)
            End If
        End If

        '矢印の出力
        BlockSide1 = pPrn.GraphX(LB(esz全奥行))
    End Function
    '''' <summary>
    '''' ブロック図Top作成（ラーメン式・カウンタ式はこのルーチンを使用）
    '''' </summary>
    Public Sub BlockTop1(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal AdjustType As LEnum.enm調整種類, ByVal vDrawFlag As enmDrawFlag)
        ' Draws the plan view: x is depth (0 to 全奥行) and y is width (0 to 全巾), matching the front
        ' view's width and the side view's depth.
        Dim SKei As String
        Dim pPrn As New CPrnGraph

        'フレームのセット
        pPrn.SetFileNo(fno)
        pPrn.SetFrame(P0, G_Width, G_Height)
        pPrn.SetDataRect(0, LB(esz全巾), LB(esz全奥行), 0)
        'スケール合わせ
        pPrn.GraphFrameAdjust(AdjustType, cmnScale)
        'フレームの書き込み
        pPrn.Drawframe(False)

        Dim pP(10) As CPoint
        Dim i As Integer
        For i = 0 To pP.Length - 1
            pP(i) = New CPoint
        Next

        Dim dXMin As Double, dXMax As Double, dXF As Double, dXFW As Double, _
            dYMin As Double, dYMax As Double, dYC As Double, dYCW1 As Double, dYCW2 As Double

        'Xの値の設定
        dXMin = 0
        dXMax = LB(esz全奥行)
        dXF = LB(eszフーチング長)
        ' dXFW is the back face of the front wall, where buttresses and their hunches start.
        dXFW = dXF + LB(esz前壁厚)
        'Yの値の設定
        dYMin = 0
        dYMax = LB(esz全巾)

        ' dYC is the mid-width, and dYCW1 and dYCW2 are the two faces of a central buttress. For
        ' example, 全巾 3.0 and 扶壁厚 0.4 give 1.5, 1.7 and 1.3.
        dYC = (dYMax + dYMin) / 2
        dYCW1 = dYC + LB(esz扶壁厚) / 2
        dYCW2 = dYC - LB(esz扶壁厚) / 2

        '外枠線
        pP(0).x = dXMin : pP(0).y = dYMin
        pP(1).x = dXMin : pP(1).y = dYMax
        pP(2).x = dXMax : pP(2).y = dYMax
        pP(3).x = dXMax : pP(3).y = dYMin
        For i = 0 To 3
            ' The outer rectangle is closed through Mod 4, as in the front view.
            pPrn.LineD(pP(i), pP((i + 1) Mod 4), 0, 5)
        Next

        'フーチング&前壁面線
        pP(0).x = dXF : pP(0).y = dYMax
        ' The line at フーチング長 marks where the footing meets the front wall across the full width.
        pP(1).x = dXF : pP(1).y = dYMin
        pPrn.LineD(pP(0), pP(1), 0, 4)

        '扶壁
        If LB.NFhk = 0 Then    'ラーメン式
            '上　扶壁
            pP(0).x = dXFW : pP(0).y = dYMax
            ' Upper face of the central buttress: from the top edge down to the hunch, diagonally
            ' onto the wall face, along it to dXMax - HnL_X, then diagonally back out to the hunch
            ' line at dXMax. Five points make four segments.
            pP(1).x = dXFW : pP(1).y = dYCW1 + LB(eszハンチ厚)
            pP(2).x = dXFW + LB(eszハンチ厚) : pP(2).y = dYCW1
            pP(3).x = dXMax - HnL_X : pP(3).y = dYCW1
            pP(4).x = dXMax : pP(4).y = dYCW1 + LB(eszハンチ厚)
            For i = 0 To 3
                pPrn.LineD(pP(i), pP(i + 1), 0, 4)
            Next i
            ' The extra lines at dXFW + ハンチ厚 and at dYCW1 + ハンチ厚 show the inner edges of the
            ' hunches.
            pP(0).x = dXFW + LB(eszハンチ厚) : pP(0).y = dYMax
            pP(1).x = dXFW + LB(eszハンチ厚) : pP(1).y = dYCW1
            pPrn.LineD(pP(0), pP(1), 0, 3)

            pP(0).x = dXFW : pP(0).y = dYCW1 + LB(eszハンチ厚)
            pP(1).x = dXMax : pP(1).y = dYCW1 + LB(eszハンチ厚)
            pPrn.LineD(pP(0), pP(1), 0, 3)

            '下　扶壁
            pP(0).x = dXFW : pP(0).y = dYMin
            ' The lower face mirrors the upper one about dYC, with every hunch offset subtracted
            ' instead of added.
            pP(1).x = dXFW : pP(1).y = dYCW2 - LB(eszハンチ厚)
            pP(2).x = dXFW + LB(eszハンチ厚) : pP(2).y = dYCW2
            pP(3).x = dXMax - HnL_X : pP(3).y = dYCW2
            pP(4).x = dXMax : pP(4).y = dYCW2 - LB(eszハンチ厚)
            For i = 0 To 3
                pPrn.LineD(pP(i), pP(i + 1), 0, 4)
            Next

            pP(0).x = dXFW + LB(eszハンチ厚) : pP(0).y = dYMin
            pP(1).x = dXFW + LB(eszハンチ厚) : pP(1).y = dYCW2
            pPrn.LineD(pP(0), pP(1), 0, 3)

            pP(0).x = dXFW : pP(0).y = dYCW2 - LB(eszハンチ厚)
            pP(1).x = dXMax : pP(1).y = dYCW2 - LB(eszハンチ厚)
            pPrn.LineD(pP(0), pP(1), 0, 3)
            ' The buttress crown line is drawn only when 扶壁頂長 is larger than ハンチ厚, so it falls
            ' beyond the hunch line.
            If LB(eszハンチ厚) < LB(esz扶壁頂長) Then
                '扶壁
                pP(0).x = dXFW + LB(esz扶壁頂長) : pP(0).y = dYCW1
                pP(1).x = dXFW + LB(esz扶壁頂長) : pP(1).y = dYCW2
                pPrn.LineD(pP(0), pP(1), 0, 3)
            End If
        Else
            'カウンター式
            Dim dYL As Double
            For i = 0 To 1
                ' dYL is measured down from dYMax. For example, 全巾 5.0, 張出長 1.0 and 扶壁間長 3.0 put
                ' the two buttresses at y = 4.0 and y = 1.0.
                dYL = LB(esz張出長) + i * LB(esz扶壁間長)
                '上　扶壁
                pP(0).x = dXMax : pP(0).y = dYMax - dYL + LB(esz扶壁厚) / 2 + LB(eszハンチ厚)
                pP(1).x = dXMax - HnL_X : pP(1).y = dYMax - dYL + LB(esz扶壁厚) / 2
                pP(2).x = dXFW + LB(eszハンチ厚) : pP(2).y = pP(1).y
                pP(3).x = dXFW : pP(3).y = pP(1).y + LB(eszハンチ厚)
                pP(4).x = dXMax : pP(4).y = pP(3).y
                For ii As Integer = 0 To 3
                    ' The fourth segment, along the hunch line back to dXMax, uses a different
                    ' style argument from the three outline segments before it.
                    If ii = 3 Then
                        pPrn.LineD(pP(ii), pP(ii + 1), 0, 3)
                    Else
                        pPrn.LineD(pP(ii), pP(ii + 1), 0, 4)
                    End If
                Next
                '下　扶壁
                pP(0).x = dXMax : pP(0).y = dYMax - dYL - LB(esz扶壁厚) / 2 - LB(eszハンチ厚)
                pP(1).x = dXMax - HnL_X : pP(1).y = dYMax - dYL - LB(esz扶壁厚) / 2
                pP(2).x = dXFW + LB(eszハンチ厚) : pP(2).y = pP(1).y
                pP(3).x = dXFW : pP(3).y = pP(1).y - LB(eszハンチ厚)
                pP(4).x = dXMax : pP(4).y = pP(3).y
                For ii As Integer = 0 To 3
                    If ii = 3 Then
                        pPrn.LineD(pP(ii), pP(ii + 1), 0, 3)
                    Else
                        pPrn.LineD(pP(ii), pP(ii + 1), 0, 4)
                    End If
                Next
                ' Each buttress gets its own crown line under the same rule as the central
                ' buttress.
                If LB(eszハンチ厚) < LB(esz扶壁頂長) Then
                    '扶壁
                    pP(0).x = dXFW + LB(esz扶壁頂長) : pP(0).y = dYMax - dYL + LB(esz扶壁厚) / 2
                    pP(1).x = dXFW + LB(esz扶壁頂長) : pP(1).y = dYMax - dYL - LB(esz扶壁厚) / 2
                    pPrn.LineD(pP(0), pP(1), 0, 4)
                End If

            Next i

            ' The lines between the top edge and the first buttress: at dXFW + ハンチ厚 they reach the
            ' wall face, and at dXFW they stop ハンチ厚 short of it.
            dYL = LB(esz張出長) - LB(esz扶壁厚) / 2
            'つま先版に一段目の扶壁
            pP(0).x = dXFW + LB(eszハンチ厚) : pP(0).y = dYMax
            pP(1).x = dXFW + LB(eszハンチ厚) : pP(1).y = dYMax - dYL
            pPrn.LineD(pP(0), pP(1), 0, 3)
            pP(0).x = dXFW : pP(0).y = dYMax
            pP(1).x = dXFW : pP(1).y = dYMax - dYL + LB(eszハンチ厚)
            pPrn.LineD(pP(0), pP(1), 0, 4)

            ' Between the two buttresses both lines span from face to face, with the dXFW line
            ' shortened by ハンチ厚 at both ends.
            dYL = LB(esz張出長) + LB(esz扶壁厚) / 2
            Dim dYL2 As Double
            dYL2 = LB(esz張出長) + LB(esz扶壁間長) - LB(esz扶壁厚) / 2
            '底版に二段目の扶壁
            pP(0).x = dXFW + LB(eszハンチ厚) : pP(0).y = dYMax - dYL
            pP(1).x = dXFW + LB(eszハンチ厚) : pP(1).y = dYMax - dYL2
            pPrn.LineD(pP(0), pP(1), 0, 3)
            pP(0).x = dXFW : pP(0).y = dYMax - dYL - LB(eszハンチ厚)
            pP(1).x = dXFW : pP(1).y = dYMax - dYL2 + LB(eszハンチ厚)
            pPrn.LineD(pP(0), pP(1), 0, 4)

            ' From the second buttress to the bottom edge dYMin, only the wall end is offset.
            dYL = LB(esz張出長) + LB(esz扶壁間長) + LB(esz扶壁厚) / 2
            pP(0).x = dXFW + LB(eszハンチ厚) : pP(0).y = dYMax - dYL
            pP(1).x = dXFW + LB(eszハンチ厚) : pP(1).y = dYMin
            pPrn.LineD(pP(0), pP(1), 0, 3)
            pP(0).x = dXFW : pP(0).y = dYMax - dYL - LB(eszハンチ厚)
            pP(1).x = dXFW : pP(1).y = dYMin
            pPrn.LineD(pP(0), pP(1), 0, 4)
        End If
        '寸法線の出力
        If vDrawFlag And enmDrawFlag.edf寸法 Then
            '寸法線
            pP(0).y = dYC
            ' A horizontal line through dYC, extended 10% of the depth past each end.
            pP(0).x = dXMax + (dXMax - dXMin) * 0.1
            pP(1).y = dYC
            pP(1).x = dXMin - (dXMax - dXMin) * 0.1
            pPrn.LineD(pP(0), pP(1), 3, 1)


            pP(0).x = dXMin : pP(0).y = dYMin
            pP(1).x = dXMin : pP(1).y = dYMax
            SKei = Format2(LB(esz全巾), LB.fmt寸法2)
            ' The width breakdown on the right edge uses the same splits as the front view's top
            ' chain: five parts for one buttress, or a left-to-right chain for two.
            pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2)
            If LB.NFhk = 0 Then
                Dim W1 As Double
                ' W1 = (全巾 - 2 × ハンチ厚 - 扶壁厚) / 2. For example, (3.0 - 0.4 - 0.4) / 2 = 1.1 on each
                ' side.
                W1 = (LB(esz全巾) - LB(eszハンチ厚) * 2 - LB(esz扶壁厚)) / 2
                '内穴===0
                pP(0).x = dXMax : pP(0).y = dYMin
                pP(1).x = dXMax : pP(1).y = dYMin + W1
                SKei = Format2(W1, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)
                pP(0).x = dXMax : pP(0).y = dYMax
                pP(1).x = dXMax : pP(1).y = dYMax - W1
                SKei = Format2(W1, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)

                pP(0).x = dXMax : pP(0).y = dYMin + W1 + LB(eszハンチ厚)
                pP(1).x = dXMax : pP(1).y = dYMax - W1 - LB(eszハンチ厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)


                pP(0).x = dXMax : pP(0).y = dYMin + W1
                pP(1).x = dXMax : pP(1).y = dYMin + W1 + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 6, , 60)
                pP(0).x = dXMax : pP(0).y = dYMax - W1
                pP(1).x = dXMax : pP(1).y = dYMax - W1 - LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 6, , 60)
            Else
                Dim DW As Double
                ' As in the front view, pP(0) and pP(1) take turns as the moving end, and the
                ' hunch calls pass them reversed to keep the chain continuous.
                DW = LB(esz張出長) - LB(esz扶壁厚) / 2 - LB(eszハンチ厚)
                pP(0).x = dXMax : pP(0).y = dYMin
                pP(1).x = dXMax : pP(1).y = dYMin + DW
                SKei = Format2(DW, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)
                pP(0).x = dXMax : pP(0).y = pP(1).y + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(1), pP(0), 100, SKei, 6, , 60)

                pP(1).x = dXMax : pP(1).y = pP(0).y + LB(esz扶壁厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)
                pP(0).x = dXMax : pP(0).y = pP(1).y + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(1), pP(0), 100, SKei, 6, , 60)

                DW = LB(esz扶壁間長) - LB(esz扶壁厚) - LB(eszハンチ厚) * 2
                pP(1).x = dXMax : pP(1).y = pP(0).y + DW
                SKei = Format2(DW, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)
                pP(0).x = dXMax : pP(0).y = pP(1).y + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(1), pP(0), 100, SKei, 6, , 60)

                pP(1).x = dXMax : pP(1).y = pP(0).y + LB(esz扶壁厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)

                pP(0).x = dXMax : pP(0).y = pP(1).y + LB(eszハンチ厚)
                SKei = Format2(LB(eszハンチ厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(1), pP(0), 100, SKei, 6, , 60)

                DW = LB(esz張出長) - LB(esz扶壁厚) / 2 - LB(eszハンチ厚)
                pP(1).x = dXMax : pP(1).y = pP(0).y + DW
                SKei = Format2(DW, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 2, , 60)
            End If

            ' The bottom-edge depth chain follows the same rule as the side view. Type 3 shows
            ' only the total. Other types show the total and a split at フーチング長.
            If LB.形状種類 = 3 Then
                pP(0).y = dYMin
                pP(0).x = dXMin
                pP(1).y = dYMin
                pP(1).x = dXMax
                SKei = Format2(LB(esz全奥行), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)
            Else
                pP(0).y = dYMin
                pP(0).x = dXMin
                pP(1).y = dYMin
                pP(1).x = dXMax
                SKei = Format2(LB(esz全奥行), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -300, SKei, 4)

                pP(0).y = dYMin
                pP(0).x = dXMin
                pP(1).y = dYMin
                pP(1).x = dXMin + LB(eszフーチング長)
                SKei = Format2(LB(eszフーチング長), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)
                pP(0).y = dYMin
                pP(0).x = dXMin + LB(eszフーチング長)
                pP(1).y = dYMin
                pP(1).x = dXMax
                SKei = Format2(LB(esz全奥行) - LB(eszフーチング長), LB.fmt寸法2)
                pPrn.MeasureW(pP(0), pP(1), -200, SKei, 4)
            End If
            '前壁厚
            pP(0).y = dYMin
            ' The front-wall thickness and the depth behind it are drawn for every type, at offset
            ' -100.
            pP(0).x = dXMin + LB(eszフーチング長)
            pP(1).y = dYMin
            pP(1).x = dXMin + LB(eszフーチング長) + LB(esz前壁厚)
            SKei = Format2(LB(esz前壁厚), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)
            pP(0).y = dYMin
            pP(0).x = dXMin + LB(eszフーチング長) + LB(esz前壁厚)
            pP(1).y = dYMin
            pP(1).x = dXMax
            SKei = Format2(LB(esz全奥行) - LB(eszフーチング長) - LB(esz前壁厚), LB.fmt寸法2)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)
        End If

        ' The effective-height layer repeats the total width, marks the front wall with a "t'="
        ' label taken from 前壁厚2, and dimensions each buttress thickness at offset 150.
        If vDrawFlag And enmDrawFlag.edf有効高 Then
            '全巾
            pP(0).x = dXMin : pP(0).y = dYMin
            pP(1).x = dXMin : pP(1).y = dYMax
            SKei = Format2(LB(esz全巾), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2)
            pP(0).y = dYMax
            pP(0).x = dXF
            pP(1).y = dYMax
            pP(1).x = dXFW
            ' The prefix is added after Trim, so any padding from Format2 does not appear between
            ' "t'=" and the number.
            SKei = Format2(LB(esz前壁厚2), LB.fmt寸法)
            SKei = "t'=" & Trim(SKei)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4)

            '扶壁厚さ
            If LB.NFhk = 0 Then
                ' With one buttress, the thickness is centred on dYC. With two, each is centred
                ' 張出長 in from the top or bottom edge.
                pP(0).x = dXMax : pP(0).y = dYC + LB(esz扶壁厚) / 2
                pP(1).x = dXMax : pP(1).y = dYC - LB(esz扶壁厚) / 2
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 150, SKei, 2)
            Else
                pP(0).x = dXMax : pP(0).y = dYMax - LB(esz張出長) + LB(esz扶壁厚) / 2
                pP(1).x = dXMax : pP(1).y = pP(0).y - LB(esz扶壁厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 150, SKei, 2)

                pP(0).x = dXMax : pP(0).y = dYMin + LB(esz張出長) + LB(esz扶壁厚) / 2
                pP(1).x = dXMax : pP(1).y = pP(0).y - LB(esz扶壁厚)
                SKei = Format2(LB(esz扶壁厚), LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 150, SKei, 2)
            End If
        End If

        If vDrawFlag And enmDrawFlag.edf吊筋 Then
            ' 吊筋数 0: two lines from (X1, dYC ± b/2) meet at (X0, dYC), and one line continues
            ' straight to X2.
            If LB.吊筋数 = 0 Then
                pP(0).x = LB.吊筋(etk吊筋.etkX1)
                pP(0).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
                pP(1).x = LB.吊筋(etk吊筋.etkX1)
                pP(1).y = dYC + LB.吊筋(etk吊筋.etkb) / 2
                pP(2).x = LB.吊筋(etk吊筋.etkX0)
                pP(2).y = dYC
                pP(3).x = LB.吊筋(etk吊筋.etkX2)
                pP(3).y = dYC
                pPrn.LineD(pP(0), pP(2), 0, 5)
                pPrn.LineD(pP(1), pP(2), 0, 5)
                pPrn.LineD(pP(2), pP(3), 0, 5)
            ElseIf LB.吊筋数 = 1 Then
                pP(0).x = LB.吊筋(etk吊筋.etkX1)
                pP(0).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
                pP(1).x = LB.吊筋(etk吊筋.etkX1)
                pP(1).y = dYC + LB.吊筋(etk吊筋.etkb) / 2
                pP(2).x = LB.吊筋(etk吊筋.etkX0)
                pP(2).y = dYC
                ' The far end spreads to ± b/2 when NFhk = 0, or to ± 扶壁間長 / 2 otherwise.
                If LB.NFhk = 0 Then
                    pP(3).x = LB.吊筋(etk吊筋.etkX2)
                    pP(3).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
                    pP(4).x = LB.吊筋(etk吊筋.etkX2)
                    pP(4).y = dYC + LB.吊筋(etk吊筋.etkb) / 2
                Else
                    pP(3).x = LB.吊筋(etk吊筋.etkX2)
                    pP(3).y = dYC - LB(esz扶壁間長) / 2
                    pP(4).x = LB.吊筋(etk吊筋.etkX2)
                    pP(4).y = dYC + LB(esz扶壁間長) / 2
                End If
                pPrn.LineD(pP(0), pP(2), 0, 5)
                pPrn.LineD(pP(1), pP(2), 0, 5)
                pPrn.LineD(pP(3), pP(2), 0, 5)
                pPrn.LineD(pP(4), pP(2), 0, 5)
            Else
                pP(0).x = LB.吊筋(etk吊筋.etkX1)
                pP(0).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
                pP(1).x = LB.吊筋(etk吊筋.etkX1)
                pP(1).y = dYC + LB.吊筋(etk吊筋.etkb) / 2
                pP(2).x = LB.吊筋(etk吊筋.etkX0)
                pP(2).y = dYC
                If LB.NFhk = 0 Then
                    pP(3).x = LB.吊筋(etk吊筋.etkX2)
                    pP(3).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
                    pP(4).x = LB.吊筋(etk吊筋.etkX2)
                    pP(4).y = dYC + LB.吊筋(etk吊筋.etkb) / 2
                Else
                    pP(3).x = LB.吊筋(etk吊筋.etkX2)
                    pP(3).y = dYC - LB(esz扶壁間長) / 2
                    pP(4).x = LB.吊筋(etk吊筋.etkX2)
                    pP(4).y = dYC + LB(esz扶壁間長) / 2
                End If

                ' Any 吊筋数 other than 0 or 1 also adds a pair at X1 spread by ± l/2, giving six
                ' lines into the X0 point.
                pP(5).x = LB.吊筋(etk吊筋.etkX1)
                pP(5).y = dYC - LB.吊筋(etk吊筋.etkl) / 2
                pP(6).x = LB.吊筋(etk吊筋.etkX1)
                pP(6).y = dYC + LB.吊筋(etk吊筋.etkl) / 2
                pPrn.LineD(pP(0), pP(2), 0, 5)
                pPrn.LineD(pP(1), pP(2), 0, 5)
                pPrn.LineD(pP(3), pP(2), 0, 5)
                pPrn.LineD(pP(4), pP(2), 0, 5)
                pPrn.LineD(pP(5), pP(2), 0, 5)
                pPrn.LineD(pP(6), pP(2), 0, 5)
            End If
            '寸法周りを描く
            pP(0).y = dYC
            pP(0).x = dXMax + (dXMax - dXMin) * 0.1
            pP(1).y = dYC
            pP(1).x = dXMin - (dXMax - dXMin) * 0.1

            ' The left-edge width chain: the total at -300, then the b split into three parts at
            ' -200, then half of b at -100.
            pP(0).x = dXMin : pP(0).y = dYMin
            pP(1).x = dXMin : pP(1).y = dYMax
            SKei = Format2(LB(esz全巾), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -300, SKei, 2)

            pP(0).x = dXMin : pP(0).y = dYMin
            pP(1).x = dXMin : pP(1).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
            ' The outer parts are (全巾 - b) / 2 each. For example, 全巾 3.0 and b 1.0 give 1.0 + 1.0
            ' + 1.0 = 3.0.
            SKei = Format2((LB(esz全巾) - LB.吊筋(etk吊筋.etkb)) / 2, LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2)

            pP(0).x = dXMin : pP(0).y = dYC + LB.吊筋(etk吊筋.etkb) / 2
            pP(1).x = dXMin : pP(1).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
            SKei = Format2(LB.吊筋(etk吊筋.etkb), LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -200, SKei, 6)

            pP(0).x = dXMin : pP(0).y = dYMax
            pP(1).x = dXMin : pP(1).y = dYC + LB.吊筋(etk吊筋.etkb) / 2
            SKei = Format2((LB(esz全巾) - LB.吊筋(etk吊筋.etkb)) / 2, LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -200, SKei, 2)

            pP(0).x = dXMin : pP(0).y = dYC
            pP(1).x = dXMin : pP(1).y = dYC - LB.吊筋(etk吊筋.etkb) / 2
            SKei = Format2(LB.吊筋(etk吊筋.etkb) / 2, LB.fmt寸法2)
            pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6)

            ' Half of l is dimensioned only when NFhk = 1 and 吊筋数 = 2, which is when the ± l/2
            ' lines were drawn.
            If LB.NFhk = 1 And LB.吊筋数 = 2 Then
                pP(0).x = dXMin : pP(0).y = dYC
                pP(1).x = dXMin : pP(1).y = dYC + LB.吊筋(etk吊筋.etkl) / 2
                SKei = Format2(LB.吊筋(etk吊筋.etkl) / 2, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), -100, SKei, 6)
            End If
            '扶壁筋寸法
            If LB.NFhk = 1 _
            And LB(esz扶壁間長) <> LB.吊筋(etk吊筋.etkb) Then
                ' Half the buttress spacing is dimensioned on the right edge only when it differs
                ' from b, so equal values are not shown twice.
                pP(0).x = dXMax : pP(0).y = dYC
                pP(1).x = dXMax : pP(1).y = dYC - LB(esz扶壁間長) / 2
                SKei = Format2(LB(esz扶壁間長) / 2, LB.fmt寸法2)
                pPrn.MeasureH(pP(0), pP(1), 100, SKei, 6)
            End If

            ' The top edge is split into depths at X1 and X2. The bottom edge gives the spans X1
            ' to X0 and X0 to X2.
            pP(0).y = dYMax
            pP(0).x = dXMin : pP(1).y = dYMax
            pP(1).x = dXMax
            SKei = Format2(LB(esz全奥行), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 200, SKei, 4)

            pP(0).y = dYMax
            pP(0).x = dXMin : pP(1).y = dYMax
            pP(1).x = LB.吊筋(etk吊筋.etkX1)
            SKei = Format2(LB.吊筋(etk吊筋.etkX1), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4)
            pP(0).y = dYMax
            pP(0).x = LB.吊筋(etk吊筋.etkX1)
            pP(1).y = dYMax
            pP(1).x = LB.吊筋(etk吊筋.etkX2)
            SKei = Format2(LB.吊筋(etk吊筋.etkX2) - LB.吊筋(etk吊筋.etkX1), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4)

            pP(0).y = dYMax
            pP(0).x = LB.吊筋(etk吊筋.etkX2)
            pP(1).y = dYMax
            pP(1).x = dXMax
            SKei = Format2(LB(esz全奥行) - LB.吊筋(etk吊筋.etkX2), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), 100, SKei, 4)


            pP(0).y = dYMin
            pP(0).x = LB.吊筋(etk吊筋.etkX1)
            pP(1).y = dYMin
            pP(1).x = LB.吊筋(etk吊筋.etkX0)
            SKei = Format2(LB.吊筋(etk吊筋.etkX0) - LB.吊筋(etk吊筋.etkX1), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)

            pP(0).y = dYMin
            pP(0).x = LB.吊筋(etk吊筋.etkX0)
            pP(1).y = dYMin
            pP(1).x = LB.吊筋(etk吊筋.etkX2)
            SKei = Format2(LB.吊筋(etk吊筋.etkX2) - LB.吊筋(etk吊筋.etkX0), LB.fmt寸法)
            pPrn.MeasureW(pP(0), pP(1), -100, SKei, 4)

        End If
    End Sub
End Module
