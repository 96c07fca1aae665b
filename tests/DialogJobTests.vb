Imports System.IO
Imports System.Windows.Forms

' 枠外オプション、バージョン情報・ユーザー登録、ヘルプと最新バージョンの確認
Public Class DialogJobTests

    <Fact>
    Public Sub 枠外オプションはOKでLBに入れキャンセルで捨て保存ファイルに書かれる()
        ' MakeAppPath returns the folder the test writes into. Dismissing runs the action and
        ' hands each modal dialog it meets to onShown.
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() f.Btn枠外オプション.PerformClick(), onShown:=
                Sub(d)
                    Dim o = CType(d, frm枠外オプション)
                    o.txt荷重揚圧力強度G.Text = "12.5"
                    o.ButtonOK.PerformClick()
                End Sub)
            ' OK copies the text box into LB. The second round enters "99" and then cancels, so
            ' the value must still be 12.5.
            Assert.Equal(12.5, LB.mvar荷重揚圧力強度G)
            Dismissing(Sub() f.Btn枠外オプション.PerformClick(), onShown:=
                Sub(d)
                    Dim o = CType(d, frm枠外オプション)
                    o.txt荷重揚圧力強度G.Text = "99"
                    o.ButtonCancel.PerformClick()
                End Sub)
            Assert.Equal(12.5, LB.mvar荷重揚圧力強度G)
            ' The saved file is read as code page 932 (Shift-JIS), and the value appears there
            ' with three decimals as "12.500".
            Dim fn = Path.Combine(dir, "opt.LB2")
            Write_DFile(fn)
            Assert.Contains("12.500", File.ReadAllText(fn, System.Text.Encoding.GetEncoding(932)))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub バージョン情報は版を示しユーザー登録はシリアルだけを変える()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim ver = ""
            ' The label is read inside onShown because the dialog is gone once Dismissing returns.
            Dismissing(Sub() f.バージョン情報AToolStripMenuItem.PerformClick(), onShown:=Sub(d) ver = CType(d, frmAbout).LabelVersion.Text)
            Assert.Equal("バージョン　5.0.4", ver)
            Dismissing(Sub() WLB_SI4.My.MyProject.Forms.FrmSrial.ShowDialog(), onShown:=
                Sub(d)
                    Dim s = CType(d, FrmSrial)
                    s.TxtSrial.Text = "WLBS51234567"
                    s.Bt_OK.PerformClick()
                End Sub)
            ' Entering a serial sets only Srial_No: SP_MODE stays -1 and no AECPRO.KEY file is
            ' written under APPPATH.
            Assert.Equal("WLBS51234567", Srial_No)
            Assert.Equal(-1, CInt(SP_MODE))
            Assert.False(File.Exists(Path.Combine(APPPATH, "AECPRO.KEY")))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ヘルプは説明書がなければその旨を示し最新バージョンの確認は更新なしで続ける()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            ' Help opens at least one dialog (the message that the manual is missing). The update
            ' check opens none, leaves AUTO_SW False and keeps the main form visible.
            Assert.NotEmpty(Dismissing(Sub() f.ヘルプToolStripMenuItem.PerformClick()))
            Assert.Empty(Dismissing(Sub() f.最新バージョンの確認ToolStripMenuItem.PerformClick()))
            Assert.False(AUTO_SW)
            Assert.True(f.Visible)
        Finally
            f.Close()
        End Try
    End Sub

End Class
