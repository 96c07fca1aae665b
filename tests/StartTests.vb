Imports System.IO
Imports System.Windows.Forms

' 起動・終了と、起動時のライセンス確認（キーなし）
Public Class StartTests

    ''' <summary>
    ''' Starts the real main form against a fresh temporary application folder, checks the state
    ''' shown without a license key, then closes it and checks the setting written on close.
    ''' </summary>
    <Fact>
    Public Sub 起動すると設計条件の画面で無題のまま開き閉じると設定を保存する()
        ' Must run before ShowMain so the form's startup code reads the temporary folder and
        ' version set here rather than leftovers from another test.
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Assert.True(f.Visible)
            ' The title joins the version from MakeAppPath with the untitled-document label, so
            ' changing the version string there breaks this check.
            Assert.EndsWith(" Ver.5.0.4 - 無題", f.Text)
            Assert.True(f.TabControl設計条件.Visible)
            Assert.False(f.TabControl形状.Visible)
            ' MakeAppPath creates no such file, so startup itself must have written it into the
            ' temporary folder.
            Assert.True(File.Exists(Path.Combine(dir, "DataFileA.LB2")))
            ' キーなし: ライセンスなしの状態で、保存のコマンドは出さない
            Assert.Equal(-1, CInt(SP_MODE))
            Assert.False(f.上書き保存SToolStripMenuItem.Enabled)
            Assert.False(f.ToolStripButton3.Enabled)
        Finally
            f.Close()
        End Try
        Assert.True(f.IsDisposed)
        ' Read back through the VB registry settings API after the form is disposed, so it shows
        ' what closing wrote.
        Assert.Equal("False", GetSetting("BlockTypeL2", "Settings", "VerCheckFlag"))
    End Sub

End Class
