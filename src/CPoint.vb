'------------------------------------
'座標クラス
Public Class CPoint
    Public x As Double = 0
    Public y As Double = 0

    ''' <summary>
    ''' Get returns a new point at (0, 0), not this one; Set copies x and y from value.
    ''' </summary>
    Public Property p() As CPoint
        Get
            Dim wPoint As New CPoint
            Return wPoint
        End Get
        Set(ByVal value As CPoint)
            x = value.x
            y = value.y
        End Set
    End Property

    Public Sub xy(ByVal vData1 As Double, ByVal vData2 As Double)
        x = vData1
        y = vData2
    End Sub

End Class
