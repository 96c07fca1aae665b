Imports System.IO

' 起動時のライセンス確認（キーは作らず、確認の後ろから呼ぶ）
Public Class LicenceTests

    <Fact>
    Public Sub キー装置を選ぶAECPRO_KEYでもキーがなければライセンスなしのまま()
        Dim dir = MakeAppPath()
        ' The key file holds a twelve-character key row followed by a line "0"; ChDir runs before
        ' GetNetMode so the file written here is in the current directory when GetNetMode runs.
        File.WriteAllLines(Path.Combine(dir, "AECPRO.KEY"), {"ABC123XYZ789", "0"})
        ChDir(dir)
        GetNetMode()
        Assert.Equal(0, NetMode)
        ' 12文字のキー行は Cheng_Code の表で Srial_No になる（0-9→0-9番, A-Z→10-35番の文字）
        Assert.Equal("DGPT3A9XJB46", Srial_No)
        oSuperPro = New Superpro
        ' Sp_Pro_Env runs against a newly created Superpro object; the test expects at least one
        ' dialog and SP_MODE to end at -1 when no key is found.
        Dim shown = Dismissing(Sub() Sp_Pro_Env())
        Assert.NotEmpty(shown)
        Assert.Equal(-1, CInt(SP_MODE))
    End Sub

    <Fact>
    Public Sub funChkSrialは短いシリアルと先頭違いを拒む()
        ' NetMode is shared state, so it is saved here and restored in Finally to keep other tests
        ' unaffected.
        Dim keep = NetMode
        Try
            NetMode = 0
            Dim r As Object = Nothing
            ' A five-character serial and a twelve-character serial with the wrong prefix each
            ' raise exactly one message and return False; a twelve-character serial starting
            ' "WLBS5" returns True with no message.
            Assert.Single(Dismissing(Sub() r = funChkSrial("WLBS5")))
            Assert.False(CBool(r))
            Assert.Single(Dismissing(Sub() r = funChkSrial("XXXXX1234567")))
            Assert.False(CBool(r))
            Assert.Empty(Dismissing(Sub() r = funChkSrial("WLBS51234567")))
            Assert.True(CBool(r))
        Finally
            NetMode = keep
        End Try
    End Sub

End Class
