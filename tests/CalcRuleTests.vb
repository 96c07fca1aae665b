' 計算・帳票の基礎になる規則（丸め・書式・整列）のテスト
Public Class CalcRuleTests

    <Fact>
    Public Sub DatSortは5桁に丸めて同じ値を除き昇順に並べる()
        ' DatSort rounds each value to five decimals and drops values that become equal. So
        ' 2.000001 becomes 2.00000 and merges with 2.0, and 1.234567 becomes 1.23457, which leaves
        ' three values in the order 0.5, 1.23457, 2.0.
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

    <Fact>
    Public Sub funMarumeは丸めSwで四捨五入と偶数丸めを切り替え切り捨て切り上げもする()
        ' 丸めSw is shared state read by funMarume, so it is restored in Finally to keep other tests
        ' unaffected.
        Dim keep = LB.丸めSw
        Try
            LB.丸めSw = 0
            ' With 丸めSw 0, a half rounds away from zero, so 2.345 becomes 2.35 and -2.345 becomes
            ' -2.35. A third argument of 1 truncates (2.34) and 2 rounds up (2.341 becomes 2.35).
            Assert.Equal(2.35, funMarume(2.345, 0.01), 10)
            Assert.Equal(-2.35, funMarume(-2.345, 0.01), 10)
            Assert.Equal(2.34, funMarume(2.345, 0.01, 1), 10)
            Assert.Equal(2.35, funMarume(2.341, 0.01, 2), 10)
            LB.丸めSw = 1
            ' With 丸めSw 1, a half goes to the even digit: 2.345 becomes 2.34 and 2.355 becomes
            ' 2.36.
            Assert.Equal(2.34, funMarume(2.345, 0.01), 10)
            Assert.Equal(2.36, funMarume(2.355, 0.01), 10)
        Finally
            LB.丸めSw = keep
        End Try
    End Sub

    <Fact>
    Public Sub Format2は書式の桁数に右詰めし未入力は空白にする()
        ' The result is right-aligned to the format's length, so "#0.00" gives five characters;
        ' NotData fills those five with spaces.
        Assert.Equal(" 1.50", MdlString01.Format2(1.5, "#0.00"))
        Assert.Equal("+1.50", MdlString01.Format2(1.5, "+0.00"))
        Assert.Equal("-1.50", MdlString01.Format2(-1.5, "+0.00"))
        ' "+" のない書式は先頭の 0 桁を残す
        Assert.Equal("0.50", MdlString01.Format2(0.5, "0.00"))
        Assert.Equal(Space(5), MdlString01.Format2(NotData, "#0.00"))
        ' 書式を省いた呼び出し（Print05）は荷重・寸法の書式 ###0.000
        Assert.Equal("  12.346", MdlString01.Format2(12.3456))
    End Sub

    <Fact>
    Public Sub SI_Convは旧版ファイルから読んだ上載荷重をkNに換える()
        ' Each expected value is the input times about 9.807, rounded to three places: 1.0 gives
        ' 9.807, 0.5 gives 4.903 and 2.0 gives 19.613.
        MakeAppPath()
        Syokika()
        LB.上載荷重(LEnum.enm荷重.ekj常時) = 1.0 : LB.上載荷重(LEnum.enm荷重.ekj地震時) = 0.5 : LB.上載荷重(LEnum.enm荷重.ekj引波時) = 2.0
        LB.SI_Conv()
        Assert.Equal(9.807, LB.上載荷重(LEnum.enm荷重.ekj常時), 9)
        Assert.Equal(4.903, LB.上載荷重(LEnum.enm荷重.ekj地震時), 9)
        Assert.Equal(19.613, LB.上載荷重(LEnum.enm荷重.ekj引波時), 9)
    End Sub

End Class
