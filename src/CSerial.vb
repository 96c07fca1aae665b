''' <summary>
''' Stores up to 101 doubles in a fixed array and tracks how many are in use. DatAdd and MultAdd
''' append values, and DatSort rounds them before passing the array and count to Math01.SortSameDel.
''' </summary>
Public Class CSerial
#Region "データ"
    Dim Dat(100) As Double
    Dim DatN As Double
    Public Sub New()
    End Sub
    Function Clear()
        ' Only the count is reset, so old values stay in the array until later DatAdd calls
        ' overwrite them.
        DatN = 0
    End Function
    Public ReadOnly Property Count() As Double
        Get
            Count = DatN
        End Get
    End Property
    Function DatAdd(ByVal dd As Double)
        Dat(DatN) = dd
        DatN = DatN + 1
    End Function
    Function MultAdd(ByVal dd As CSerial)
        Dim i As Integer
        For i = 0 To dd.Count - 1
            DatAdd(dd.Data(i))
        Next i
    End Function
    Public Sub DatSort(Optional ByVal sortFlag As Boolean = False)
        Dim i As Integer
        For i = 0 To DatN - 1
            ' Rounds half up to five decimals, so 1.234567 becomes Int(123457.2) / 100000 =
            ' 1.23457.
            Dat(i) = Int(Dat(i) * 100000 + 0.5) / 100000
        Next i
        Call Math01.SortSameDel(Dat, DatN, sortFlag)
    End Sub
    Default Public ReadOnly Property Data(ByVal no As Integer) As Double
        Get
            Data = Dat(no)
        End Get
    End Property
#End Region
End Class
