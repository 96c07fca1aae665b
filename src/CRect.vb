'------------------------------------
'矩形オブジェクトの定義
Public Class CRect
    Public left As Double = 0
    Public top As Double = 0
    Public rihght As Double = 0
    Public bottom As Double = 0
    ''' <summary>
    ''' Sets all four edges in one call; no value is returned.
    ''' </summary>
    Public Function f(ByVal L As Double, ByVal t As Double, ByVal r As Double, ByVal B As Double)
        left = L
        top = t
        rihght = r
        bottom = B

    End Function
    ''' <summary>
    ''' Example: left 2 and rihght 5 give 3; a right edge left of left gives a negative width.
    ''' </summary>
    Public Function Width() As Double
        Width = rihght - left
    End Function
    Public Function Height() As Double
        Height = bottom - top
    End Function
End Class
