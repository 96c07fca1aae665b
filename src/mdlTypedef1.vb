''' <summary>
''' Holds bar-size lookup tables shared across the program: the 吊筋径 array and a twelve-entry table
''' of bar names and actual diameters. Both stay empty until Set吊筋径 and Set鉄筋径 run. Two Select-based
''' lookups use the same index 1 to 12, and any other index returns 0 from them.
''' </summary>
Module mdlTypedef1
    '配筋:片配筋形式
    Public TuriKei, TuriKei2 As Integer '吊筋形状

#Region "吊筋径() As Double"
    ''' <summary>
    ''' 吊筋径
    ''' </summary>
    ''' <remarks></remarks>
    Public 吊筋径(40) As Double

    ''' <summary>
    ''' Fills indices 1 to 31 in ascending order; index 0 and indices 32 to 40 stay 0, so a lookup
    ''' outside 1 to 31 yields 0.
    ''' </summary>
    Public Sub Set吊筋径()
        吊筋径(1) = 6
        吊筋径(2) = 7
        吊筋径(3) = 8
        吊筋径(4) = 9
        吊筋径(5) = 10
        吊筋径(6) = 11
        吊筋径(7) = 12
        吊筋径(8) = 13
        吊筋径(9) = 16
        吊筋径(10) = 19
        吊筋径(11) = 20
        吊筋径(12) = 22
        吊筋径(13) = 24
        吊筋径(14) = 25
        吊筋径(15) = 28
        吊筋径(16) = 30
        吊筋径(17) = 32
        吊筋径(18) = 36
        吊筋径(19) = 38
        吊筋径(20) = 42
        吊筋径(21) = 46
        吊筋径(22) = 48
        吊筋径(23) = 50
        吊筋径(24) = 55
        吊筋径(25) = 56
        吊筋径(26) = 60
        吊筋径(27) = 64
        吊筋径(28) = 65
        吊筋径(29) = 70
        吊筋径(30) = 75
        吊筋径(31) = 80

    End Sub
#End Region

#Region "鉄筋径() As Object"
    ''' <summary>
    ''' 鉄筋径
    ''' </summary>
    ''' <remarks>2009.11.12 修正</remarks>
    Private 鉄筋呼称(12) As String
    ''' <summary>
    ''' Parallel to 鉄筋呼称, so the same index gives a bar's name and its actual diameter; for example,
    ''' index 4 is "D16" with 15.9. Names are padded to three characters, and index 0 is a blank
    ''' name with diameter 0.
    ''' </summary>
    Private 鉄筋実径(12) As Double

    ''' <summary>
    ''' 鉄筋径のデフォルトセット値
    ''' </summary>
    ''' <remarks>2009.11.12 修正</remarks>
    Public Sub Set鉄筋径()
        鉄筋呼称(0) = Space(3)
        鉄筋実径(0) = 0
        鉄筋呼称(1) = "D6 "
        鉄筋実径(1) = 6.35
        鉄筋呼称(2) = "D10"
        鉄筋実径(2) = 9.53
        鉄筋呼称(3) = "D13"
        鉄筋実径(3) = 12.7
        鉄筋呼称(4) = "D16"
        鉄筋実径(4) = 15.9
        鉄筋呼称(5) = "D19"
        鉄筋実径(5) = 19.1
        鉄筋呼称(6) = "D22"
        鉄筋実径(6) = 22.2
        鉄筋呼称(7) = "D25"
        鉄筋実径(7) = 25.4
        鉄筋呼称(8) = "D29"
        鉄筋実径(8) = 28.6
        鉄筋呼称(9) = "D32"
        鉄筋実径(9) = 31.8
        鉄筋呼称(10) = "D35"
        鉄筋実径(10) = 34.9
        鉄筋呼称(11) = "D38"
        鉄筋実径(11) = 38.1
        鉄筋呼称(12) = "D41"
        鉄筋実径(12) = 41.3
    End Sub

    ''' <summary>
    ''' 鉄筋径
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <param name="item"></param>
    ''' <remarks>2009.11.12 修正</remarks>
    Public Property 鉄筋径(ByVal Index As Integer, ByVal item As LEnum.eti鉄筋Info)
        Get
            ' A negative Index is clamped to 0 and so returns the blank name or 0. An Index above
            ' 12 is not checked and throws.
            Select Case item
                Case LEnum.eti鉄筋Info.呼称
                    If Index < 0 Then Index = 0
                    Return 鉄筋呼称(Index)
                Case LEnum.eti鉄筋Info.実径
                    If Index < 0 Then Index = 0
                    Return 鉄筋実径(Index)
                ' An unknown item shows a message, then Stop breaks into the debugger; Nothing is
                ' returned if execution continues.
                Case Else
                    MsgBox("項目名が異常です", , "Property 鉄筋径() Error")
                    Stop
                    Return Nothing
            End Select
        End Get
        Set(ByVal vData As Object)
            ' Unlike Get, Set does not clamp a negative Index.
            Select Case item
                Case LEnum.eti鉄筋Info.呼称
                    鉄筋呼称(Index) = vData
                Case LEnum.eti鉄筋Info.実径
                    鉄筋実径(Index) = vData
                Case Else
                    MsgBox("項目名が異常")
                    Stop
            End Select
        End Set
    End Property
#End Region

#Region "鉄筋径2() As Integer"
    ''' <summary>
    ''' マニュアル等での記号（A-1層；太筋など）用のインデックス番号(ページ２参照)
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 鉄筋径2(ByVal Index As Integer) As Integer

        ' Returns the whole-number designation for indices 1 to 12 of the same table; for example,
        ' 8 gives 29 where 鉄筋実径(8) is 28.6. Any other index gives 0.
        Select Case Index
            Case 1
                鉄筋径2 = 6
            Case 2
                鉄筋径2 = 10
            Case 3
                鉄筋径2 = 13
            Case 4
                鉄筋径2 = 16
            Case 5
                鉄筋径2 = 19
            Case 6
                鉄筋径2 = 22
            Case 7
                鉄筋径2 = 25
            Case 8
                鉄筋径2 = 29
            Case 9
                鉄筋径2 = 32
            Case 10
                鉄筋径2 = 35
            Case 11
                鉄筋径2 = 38
            Case 12
                鉄筋径2 = 41
            Case Else
                鉄筋径2 = 0
        End Select

    End Function
#End Region

#Region "公称断面積"
    ''' <summary>
    ''' 公称断面積
    ''' </summary>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 公称断面積(ByVal Index As Integer) As Double

        ' Uses the same index 1 to 12 as the bar table; for example, 7 ("D25") gives 5.067. Any
        ' other index returns 0.
        Select Case Index
            Case 1
                公称断面積 = 0.3167
            Case 2
                公称断面積 = 0.7133
            Case 3
                公称断面積 = 1.267
            Case 4
                公称断面積 = 1.986
            Case 5
                公称断面積 = 2.865
            Case 6
                公称断面積 = 3.871
            Case 7
                公称断面積 = 5.067
            Case 8
                公称断面積 = 6.424
            Case 9
                公称断面積 = 7.942
            Case 10
                公称断面積 = 9.566
            Case 11
                公称断面積 = 11.4
            Case 12
                公称断面積 = 13.4
            Case Else
                公称断面積 = 0
        End Select

    End Function
#End Region

End Module
