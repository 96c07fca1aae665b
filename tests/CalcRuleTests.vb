' 計算の基礎になる規則（丸め・整列）のテスト
Public Class CalcRuleTests

    <Fact>
    Public Sub DatSortは5桁に丸めて同じ値を除き昇順に並べる()
        Dim s As New CSerial
        s.DatAdd(2.0)
        s.DatAdd(1.234567)
        s.DatAdd(2.000001)
        s.DatAdd(0.5)
        s.DatSort()
        Assert.Equal(3, CInt(s.Count))
        Assert.Equal(0.5, s(0))
        Assert.Equal(1.23457, s(1), 10)
        Assert.Equal(2.0, s(2))
    End Sub

End Class
