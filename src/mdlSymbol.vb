' Writes drawing symbols as text records to an already open file number. Each routine builds a
' small CPoint array of offsets from the insertion point P0, then emits one PrintLine per stroke:
' "L" records carry two endpoints and "P" records carry three points. Every coordinate goes
' through Format "0000", so doubles are rounded and zero-padded to four digits. The routines share
' no state; the only requirement is that fno refers to an open output file.
Imports System.Math

Module mdlSymbol

    '高さの記号用
    Public Sub SymbolSqrt(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double)

        ' Eleven points are allocated but only P(0) to P(5) are set and written.
        Dim P(10) As CPoint
        Dim G_width2, G_height2 As Double
        Dim str As String

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next i

        G_width2 = G_Width
        G_height2 = G_Height

        P(0).x = P0.x
        P(0).y = P0.y

        ' The points trace a radical sign: a short tick from P1 to P2, down to P3 on the base
        ' line, up to P4 at full height, then the bar to P5 across G_Width. Example: P0
        ' (1000,1000), height 300 and width 500 give P1 (930,915), P2 (950,900), P3 (970,1000), P4
        ' (1000,700) and P5 (1500,700).
        P(1).x = P(0).x - 70
        P(1).y = P(0).y - G_height2 / 3 + G_height2 / 20

        P(2).x = P(0).x - 50
        P(2).y = P(0).y - G_height2 / 3

        P(3).x = P(0).x - 30
        P(3).y = P(0).y

        P(4).x = P(0).x
        P(4).y = P(0).y - G_height2

        P(5).x = P(0).x + G_width2
        P(5).y = P(0).y - G_height2


        '高さの記号
        str = "L " & Format(P(1).x, "0000") & " " & Format(P(1).y, "0000") & " " & Format(P(2).x, "0000") & " " & Format(P(2).y, "0000") & " " & 0 & " " & 3
        ' Each segment starts where the previous one ended, so the four records join into one
        ' continuous stroke.
        PrintLine(fno, str)
        str = "L " & Format(P(2).x, "0000") & " " & Format(P(2).y, "0000") & " " & Format(P(3).x, "0000") & " " & Format(P(3).y, "0000") & " " & 0 & " " & 3
        PrintLine(fno, str)
        str = "L " & Format(P(3).x, "0000") & " " & Format(P(3).y, "0000") & " " & Format(P(4).x, "0000") & " " & Format(P(4).y, "0000") & " " & 0 & " " & 3
        PrintLine(fno, str)
        str = "L " & Format(P(4).x, "0000") & " " & Format(P(4).y, "0000") & " " & Format(P(5).x, "0000") & " " & Format(P(5).y, "0000") & " " & 0 & " " & 3
        PrintLine(fno, str)

    End Sub

    '地盤面の記号
    Public Sub Surface(ByVal fno As Integer, ByVal P0 As CPoint, Optional ByVal MarkScale As Double = 1)
        Dim str As String

        '地盤面の記号
        Dim P(20) As CPoint
        Dim i As Integer

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next

        P(0).x = P0.x
        P(0).y = P0.y

        ' Every offset is multiplied by MarkScale. With MarkScale 1 and P0 (1000,500), the
        ' triangle is (1000,500), (1015,480), (985,480), with its apex at P0. P3 to P12 then form
        ' five horizontal strokes 10 apart below it: 90 wide at y 500, shrinking by 20 each time,
        ' down to 10 wide at y 540.
        P(1).x = P(0).x + 15 * MarkScale
        P(1).y = P(0).y - 20 * MarkScale

        P(2).x = P(0).x - 15 * MarkScale
        P(2).y = P(0).y - 20 * MarkScale

        P(3).x = P(0).x - 45 * MarkScale
        P(3).y = P(0).y + 0 * MarkScale

        P(4).x = P(0).x + 45 * MarkScale
        P(4).y = P(0).y + 0 * MarkScale

        P(5).x = P(0).x - 35 * MarkScale
        P(5).y = P(0).y + 10 * MarkScale

        P(6).x = P(0).x + 35 * MarkScale
        P(6).y = P(0).y + 10 * MarkScale

        P(7).x = P(0).x - 25 * MarkScale
        P(7).y = P(0).y + 20 * MarkScale

        P(8).x = P(0).x + 25 * MarkScale
        P(8).y = P(0).y + 20 * MarkScale

        P(9).x = P(0).x - 15 * MarkScale
        P(9).y = P(0).y + 30 * MarkScale

        P(10).x = P(0).x + 15 * MarkScale
        P(10).y = P(0).y + 30 * MarkScale

        P(11).x = P(0).x - 5 * MarkScale
        P(11).y = P(0).y + 40 * MarkScale

        P(12).x = P(0).x + 5 * MarkScale
        P(12).y = P(0).y + 40 * MarkScale


        '三角
        str = "L " & Format(P(0).x, "0000") & " " & Format(P(0).y, "0000") & " " & Format(P(1).x, "0000") & " " & Format(P(1).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)
        str = "L " & Format(P(1).x, "0000") & " " & Format(P(1).y, "0000") & " " & Format(P(2).x, "0000") & " " & Format(P(2).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)
        str = "L " & Format(P(2).x, "0000") & " " & Format(P(2).y, "0000") & " " & Format(P(0).x, "0000") & " " & Format(P(0).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)

        '杭ぐい
        str = "L " & Format(P(3).x, "0000") & " " & Format(P(3).y, "0000") & " " & Format(P(4).x, "0000") & " " & Format(P(4).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)
        str = "L " & Format(P(5).x, "0000") & " " & Format(P(5).y, "0000") & " " & Format(P(6).x, "0000") & " " & Format(P(6).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)
        str = "L " & Format(P(7).x, "0000") & " " & Format(P(7).y, "0000") & " " & Format(P(8).x, "0000") & " " & Format(P(8).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)
        str = "L " & Format(P(9).x, "0000") & " " & Format(P(9).y, "0000") & " " & Format(P(10).x, "0000") & " " & Format(P(10).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)
        str = "L " & Format(P(11).x, "0000") & " " & Format(P(11).y, "0000") & " " & Format(P(12).x, "0000") & " " & Format(P(12).y, "0000") & " " & 0 & " " & 1
        PrintLine(fno, str)
    End Sub

    '模式図　( )の記号
    '【引数】 fno    : 出力ファイルのファイル番号 (CODE001.dat なら 1 )
    '         P0     : 記号の挿入位置座標
    Public Sub Symbolkakko(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double)

        Dim str As String
        Dim P(10) As CPoint
        Dim Y, L As Double

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next

        L = G_Width
        Y = G_Height

        P(0).x = P0.x
        P(0).y = P0.y

        ' The left record runs from Y+20 above P0, through a point 300 to the right at half
        ' height, to 20 below P0. The right record mirrors it at x + L, with its middle point 300
        ' to the left. Example: P0 (1000,1000), L 2000, Y 400 give left (1000,580) (1300,800)
        ' (1000,1020) and right (3000,1020) (2700,800) (3000,580). An L below 600 puts the two
        ' middle points past each other.
        P(1).x = P(0).x
        P(1).y = P(0).y - Y - 20

        P(2).x = P(0).x + 300
        P(2).y = P(0).y - Y / 2

        P(3).x = P(0).x
        P(3).y = P(0).y + 20

        P(4).x = P(0).x + L
        P(4).y = P(0).y + 20

        P(5).x = P(0).x + L - 300
        P(5).y = P(0).y - Y / 2

        P(6).x = P(0).x + L
        P(6).y = P(0).y - Y - 20

        ' Each P record lists its three points in order, followed by a fixed 3.
        str = "P " & Format(P(1).x, "0000") & " " & Format(P(1).y, "0000") & " " & Format(P(2).x, "0000") & " " & Format(P(2).y, "0000") & " " & Format(P(3).x, "0000") & " " & Format(P(3).y, "0000") & " 3"
        PrintLine(fno, str)
        str = "P " & Format(P(4).x, "0000") & " " & Format(P(4).y, "0000") & " " & Format(P(5).x, "0000") & " " & Format(P(5).y, "0000") & " " & Format(P(6).x, "0000") & " " & Format(P(6).y, "0000") & " 3"
        PrintLine(fno, str)

    End Sub

    ''' <summary>
    ''' Draws the same radical sign as SymbolSqrt but with tighter horizontal offsets: 50, 35, 20
    ''' and 5 to the left of P0 instead of 70, 50, 30 and 0. The sign is therefore narrower, and its
    ''' bar starts 5 left of P0 while still ending at P0.x + G_Width.
    ''' </summary>
    Public Sub SymbolSqrt2(ByVal fno As Integer, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double)

        Dim P(10) As CPoint
        Dim G_width2, G_height2 As Double
        Dim str As String

        For i = 0 To P.Length - 1
            P(i) = New CPoint
        Next i

        G_width2 = G_Width
        G_height2 = G_Height

        P(0).x = P0.x
        P(0).y = P0.y

        P(1).x = P(0).x - 50
        P(1).y = P(0).y - G_height2 / 3 + G_height2 / 20

        P(2).x = P(0).x - 35
        P(2).y = P(0).y - G_height2 / 3

        P(3).x = P(0).x - 20
        P(3).y = P(0).y

        P(4).x = P(0).x - 5
        P(4).y = P(0).y - G_height2

        P(5).x = P(0).x + G_width2
        P(5).y = P(0).y - G_height2


        str = "L " & Format(P(1).x, "0000") & " " & Format(P(1).y, "0000") & " " & Format(P(2).x, "0000") & " " & Format(P(2).y, "0000") & " " & 0 & " " & 3
        PrintLine(fno, str)
        str = "L " & Format(P(2).x, "0000") & " " & Format(P(2).y, "0000") & " " & Format(P(3).x, "0000") & " " & Format(P(3).y, "0000") & " " & 0 & " " & 3
        PrintLine(fno, str)
        str = "L " & Format(P(3).x, "0000") & " " & Format(P(3).y, "0000") & " " & Format(P(4).x, "0000") & " " & Format(P(4).y, "0000") & " " & 0 & " " & 3
        PrintLine(fno, str)
        str = "L " & Format(P(4).x, "0000") & " " & Format(P(4).y, "0000") & " " & Format(P(5).x, "0000") & " " & Format(P(5).y, "0000") & " " & 0 & " " & 3
        PrintLine(fno, str)

    End Sub
End Module
