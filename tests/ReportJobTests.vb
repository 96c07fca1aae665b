Imports System.IO
Imports System.Windows.Forms

' 計算/帳票作成・帳票印刷と、その元になる寸法・限界状態計算・フーチング図（壁データ tests/data/Wall1.LB2）
Public Class ReportJobTests

    ''' <summary>
    ''' The sample wall file is found relative to the test output directory, so the tests do not
    ''' depend on the working directory.
    ''' </summary>
    Private Shared ReadOnly Wall1 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "Wall1.LB2")

    ''' <summary>
    ''' Reads one generated report as lines from the Print subfolder of the given application
    ''' directory.
    ''' </summary>
    Private Shared Function 帳票(dir As String, name As String) As String()
        Return File.ReadAllLines(Path.Combine(dir, "Print", name))
    End Function

    Private Shared Function 帳票一覧(dir As String) As String()
        ' Only .PDT file names are listed, sorted, so assertions can compare against a fixed
        ' ordered array whatever order the directory returns.
        Return Directory.GetFiles(Path.Combine(dir, "Print"), "*.PDT").Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub 計算帳票作成は未入力のデータをデータエラーで断り帳票を書かない()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            ' 新規の無題（寸法なし）
            Assert.Equal({"データエラー"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
            Assert.Empty(帳票一覧(dir))
            ' 裏込土C層を考慮して境界線２だけ未入力
            Dismissing(Sub() Open_DFile(1, Wall1))
            f.Chk土圧B層考慮.Checked = True
            f.Chk土圧C層考慮.Checked = True
            f.Txt裏込土境界線1.Text = "+1.000"
            f.Txt裏込土境界線2.Text = ""
            Assert.Equal({"データエラー"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
            Assert.Empty(帳票一覧(dir))
            ' 前壁の外かぶりが空: 欄のあるタブの名を示す
            f.Txt裏込土境界線2.Text = "+0.000"
            f.txtかぶり前壁外.Text = ""
            ' The tab name in the expected message is read from the text box's grandparent, so the
            ' expectation follows whatever that tab page is called.
            Assert.Equal("前壁 外かぶりが未入力です" & vbCrLf & "：【設計条件】－【" & f.txtかぶり前壁外.Parent.Parent.Text & "】" & vbCrLf & vbCrLf & "データを確認してください！",
                         文面(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick()))
            Assert.Empty(帳票一覧(dir))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 計算帳票作成は許容応力度法で全帳票と図を書き入力から求めた値を載せる()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() Open_DFile(1, Wall1))
            ' 途中で出るのは吊筋径の選択だけ（エラーの MsgBox は出ない）
            Assert.Equal({"吊筋径の選択"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
            ' The allowable stress method writes nine PRINT files with no G suffix; compare the
            ' limit state test, where PRINT02 to PRINT06 change.
            Assert.Equal({"PRINT01.PDT", "PRINT02.PDT", "PRINT03.PDT", "PRINT04.PDT", "PRINT05.PDT", "PRINT06.PDT", "PRINT07.PDT", "PRINT08.PDT", "PRINT09.PDT"}, 帳票一覧(dir))
            Assert.True(File.Exists(Path.Combine(dir, "Print", "LB_108.PZK")))
            Assert.True(File.Exists(Path.Combine(dir, "Print", "LB_402a.pzk")))
            ' フーチング基部の常時曲げモーメント: 先端 120−0.5×13.90=113.050、基部 (120−60×1.0/5.5)−0.8×13.90=97.971、
            ' M = 1.0²×(2×113.050+97.971)/6 = 54.012
            Assert.Contains("014   54.012", 帳票(dir, "PRINT04.PDT"))
            ' 底版の設計の盤重 = 24.00 − 10.10
            Assert.Contains("010 13.90", 帳票(dir, "PRINT03.PDT"))

            ' 常時＋引き波時：地震時 3 点、引波時 4 点（断面はみな引波時の第 3 層 +2.800〜−3.000 にある）
            f.Radio常時引き波時.Checked = True
            f.ToolStripButton荷重.PerformClick()
            ' N1 is set to three points and N2 to four, matching the comment above (seismic 3,
            ' backwash 4), so the backwash grid AeC_GRID土圧2 gets six rows.
            f.ComboKajuN1.Text = "3" : f.ComboKajuN2.Text = "4"
            Dim g = f.AeC_GRID土圧2
            For r = 0 To g.RowCount - 1
                ' Rows showing "----" keep that marker and never receive the blank entries; the
                ' other four rows get 3.000, 2.900, 2.800 and −3.000, so the third layer runs from
                ' 2.800 to −3.000 (5.800 thick).
                If CStr(g(0, r).Value) <> "----" Then g(0, r).Value = Choose(r + 1, "3.000", "2.900", "", "2.800", "", "-3.000")
                ' The pressure column gets 10 plus the row index, so row 5, the bottom of the
                ' third layer, carries 15.000, the value looked for in LB_202b.pzk.
                g(1, r).Value = Format(10 + r, "0.000")
            Next
            ' 引波時の行を引波時の荷重数で確かめる（荷重番号が異常です は出ない）
            Assert.Equal({"吊筋径の選択"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
            Dim lines = 帳票(dir, "PRINT02.PDT").ToList()
            ' The PE1 line is searched for only after the backwash heading, so a PE1 line earlier
            ' in the seismic table cannot match.
            Dim pe = lines.IndexOf("001 ＰE1＝", lines.IndexOf("001 ｂ）引き波時"))
            ' 引き波時の表は引波時の層を回る：第 3 層の層厚 5.800
            Assert.Equal("002    5.800", lines(pe + 1))
            ' 引き波時の荷重図も引波時の 3 層を描く：第 3 層下端の土圧 15.000
            Assert.Contains(" 15.000", 帳票(dir, "LB_202b.pzk"))

            ' 引波時 3 点が地震時 4 点より少なくても、引波時の荷重数で回る（荷重番号が異常です は出ない）
            f.ComboKajuN1.Text = "4" : f.ComboKajuN2.Text = "3"
            ' Now the seismic grid has four points and the backwash grid three, reversing the
            ' earlier case; k advances only on rows that are not "----".
            For Each g In {f.AeC_GRID土圧1, f.AeC_GRID土圧2}
                ' Each height array has exactly as many entries as its grid has editable rows; one
                ' entry fewer would make hs(k) run past the end.
                Dim hs = If(g Is f.AeC_GRID土圧1, {"3.000", "2.000", "1.000", "-3.000"}, {"3.000", "0.000", "-3.000"})
                Dim k = 0
                For r = 0 To g.RowCount - 1
                    If CStr(g(0, r).Value) <> "----" Then g(0, r).Value = hs(k) : k += 1
                    g(1, r).Value = Format(10 + r, "0.000")
                Next
            Next
            Assert.Equal({"吊筋径の選択"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
            ' The same reversed point counts are run again under the limit state method, which
            ' must also finish with only the bar-diameter dialog.
            f.Radio限界状態設計法.Checked = True
            Assert.Equal({"吊筋径の選択"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 計算帳票作成は前壁傾斜の許容応力度法で傾斜前壁の表に補正前の荷重と角度と補正後の荷重を載せる()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() Open_DFile(1, Wall1))
            ' Shape type 2 has a sloped front wall; a horizontal distance of 1.000 over a sloped
            ' height of 4.0 gives the 14.036° angle checked below.
            f.Radio形状種類2.Checked = True
            f.txt寸法前壁水平距離.Text = "1.000"
            f.txt寸法前壁鉛直部高.Text = "2.000"
            Assert.Equal({"吊筋径の選択"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
            Dim lines = 帳票(dir, "PRINT02.PDT").ToList()
            ' The four lines after the LB_208 form marker make up the section ① row of the sloped
            ' front wall table.
            Dim r = lines.IndexOf("$0  LB_208.PFM")
            ' 断面①の常時: 補正前 = 土圧 24.100 + 残留水圧 6.060、角度 = 90°−atan(4.0/1.0)、補正後 = 30.160×cos(14.036°) = 29.2594…
            Assert.Equal({"001 Ｐ①", "002   30.160", "003 14.036", "004   29.259"}, lines.Skip(r + 1).Take(4))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 計算帳票作成は限界状態設計法でG版の帳票を書き係数を掛けた荷重を載せる()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() Open_DFile(1, Wall1))
            f.Radio限界状態設計法.Checked = True
            Assert.Equal({"吊筋径の選択"}, Dismissing(Sub() f.計算帳票作成ToolStripMenuItem.PerformClick(), DialogResult.OK))
            ' The limit state run swaps PRINT02 to PRINT06 for their G versions, while PRINT01 and
            ' PRINT07 to PRINT09 keep the same names.
            Assert.Equal({"PRINT01.PDT", "PRINT02G.PDT", "PRINT03G.PDT", "PRINT04G.PDT", "PRINT05G.PDT", "PRINT06G.PDT", "PRINT07.PDT", "PRINT08.PDT", "PRINT09.PDT"}, 帳票一覧(dir))
            ' 前壁断面①の終局荷重 = 1.10×土圧 24.100 + 1.10×残留水圧 6.060
            Assert.Contains("06   33.176", 帳票(dir, "PRINT02G.PDT"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 吊り鉄筋の設計はダイアログで選んだ径を帳票に書く()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() Open_DFile(1, Wall1))
            ' The third argument receives the open dialog, selects 25 and presses OK, so the
            ' report records the chosen diameter rather than the suggested one.
            Dim seen = Dismissing(Sub() Print07(), DialogResult.OK,
                                  Sub(d)
                                      Dim t = DirectCast(d, frmTuri)
                                      t.Cmb吊筋径.SelectedItem = 25.0
                                      t.Bt_OK.PerformClick()
                                  End Sub)
            Assert.Equal({"吊筋径の選択"}, seen)
            Dim lines = 帳票(dir, "PRINT07.PDT")
            ' 提案径は 32（必要径 3.19 cm を超える最初の径）、選んだ 25 が載る
            Assert.Contains("005  3.19", lines)
            Assert.Contains("006 25", lines)
            ' The suggested diameter 32 must not appear in place of the chosen one.
            Assert.DoesNotContain("006 32", lines)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 帳票印刷は帳票があればビューアを起動しなければ表示する帳票がありませんと伝える()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            ' ビューアの代わりに、起動されたフォルダと引数を書き残すスクリプト
            Dim viewer = Path.Combine(dir, "Print", "ViewAEC2007.exe")
            File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$PWD $@"" > started.txt" & vbLf)
            ' The script must be executable to be launched, which here relies on chmod being
            ' available on the host.
            Diagnostics.Process.Start("chmod", "+x " & viewer).WaitForExit()
            Dim started = Path.Combine(dir, "Print", "started.txt")

            ' With no PDT in Print, a single confirmation dialog appears and the viewer is not
            ' started, so no started.txt exists.
            Assert.Equal({"確認"}, Dismissing(Sub() f.帳票印刷PToolStripMenuItem.PerformClick()))
            Assert.False(File.Exists(started))

            ' One PDT file is enough for the viewer to be started with no dialog at all.
            File.WriteAllText(Path.Combine(dir, "Print", "PRINT01.PDT"), "設計条件" & vbCrLf)
            Assert.Empty(Dismissing(Sub() f.帳票印刷PToolStripMenuItem.PerformClick()))
            ' The recorded line shows the viewer started in the Print folder with the arguments
            ' /NotEdit /PDTOPEN.
            Assert.Equal(Path.Combine(dir, "Print") & " /NotEdit /PDTOPEN", File.ReadAllText(started).Trim())
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 寸法と寸法2は入力した壁の寸法と前壁の傾斜角を返す()
        MakeAppPath()
        ' Syokika runs before the fields are set directly, with no form involved.
        Syokika()
        LB.形状種類 = 0
        LB.mvar寸法全高さ = 6.0 : LB.mvar寸法全巾 = 5.0 : LB.mvar寸法底版奥行 = 4.5
        LB.mvar寸法前壁厚 = 0.5 : LB.mvar寸法底版厚 = 0.6 : LB.mvar寸法ハンチ厚 = 0.3
        LB.mvar寸法扶壁厚 = 0.4 : LB.mvar寸法扶壁頂長 = 0.8 : LB.mvar寸法扶壁背高 = 0.5
        LB.mvar寸法フーチング長 = 1.0 : LB.mvar寸法フーチング厚 = 0.5
        ' Full depth 5.5 = base depth 4.5 + footing length 1.0.
        Assert.Equal(5.5, LB(LEnum.enm寸法.esz全奥行), 9)
        ' Front wall horizontal centre 1.25 = footing length 1.0 + half the wall thickness 0.5.
        Assert.Equal(1.25, LB(LEnum.enm寸法.eszC前壁水平中央), 9)
        ' 扶壁背面: 水平 5.5−(1.0+0.5+0.8)=3.2、鉛直 6.0−(0.6+0.5)=4.9
        Assert.Equal(Math.Atan(3.2 / 4.9), LB(LEnum.enm寸法.eszC扶壁背角), 9)

        ' 前壁傾斜: フーチングなし、傾斜部は高さ 6.0−2.0=4.0 で水平 1.0
        LB.形状種類 = 2
        LB.mvar寸法前壁水平距離 = 1.0 : LB.mvar寸法前壁鉛直部高 = 2.0
        Assert.Equal(4.5, LB(LEnum.enm寸法.esz全奥行), 9)
        Assert.Equal(0.0, LB(LEnum.enm寸法.eszフーチング長), 9)
        ' Slope angle is atan of sloped height over horizontal distance: atan(4.0 / 1.0).
        Assert.Equal(Math.Atan(4.0), LB.寸法2(LEnum.enm寸法2.est前壁傾斜角), 9)
        Assert.Equal(Math.PI / 2 - Math.Atan(4.0), LB.寸法2(LEnum.enm寸法2.est前壁傾斜角2), 9)
        ' The measured wall width w1 is the thickness 0.5 divided by the sine of the slope angle.
        Assert.Equal(0.5 / Math.Sin(Math.Atan(4.0)), LB.寸法2(LEnum.enm寸法2.estw1), 9)
    End Sub

    <Fact>
    Public Sub 限界状態の前壁計算は片持ちの曲げを手計算どおりに出し耐力は有限で正()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() Open_DFile(1, Wall1))
            ' Materials are set first, then the front wall loads, capacity, design values and
            ' shear run in turn; the assertions read the results from Kja.
            Set_Zairyou()
            CompKja_Mae()
            CompMud_Mae()
            CompW_Mae()
            CompVcd_Mae()
            ' 扶壁1枚は全巾の半分 2.5 m の片持ち: 0.5×(1.10×24.100+1.10×6.060)×2.5²
            Assert.Equal(103.675, Kja.Me_(0, 0, 0), 3)
            Assert.Equal(103.675, Kja.Md(0, 0, 0), 3)
            Assert.True(Kja.Mud(0, 0, 0) > 0 AndAlso Not Double.IsInfinity(Kja.Mud(0, 0, 0)))
            ' MdMud must equal Md/Mud rounded to three places.
            Assert.Equal(Math.Round(Kja.Md(0, 0, 0) / Kja.Mud(0, 0, 0), 3), Kja.MdMud(0, 0, 0), 3)
            Assert.True(Kja.Vcd(0, 0, 0, 0) > 0 AndAlso Not Double.IsInfinity(Kja.Vcd(0, 0, 0, 0)))
            ' 検討しない断面④（位置 1E-10）は触れない
            Assert.Equal(0.0, Kja.Mud(3, 0, 0))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 限界状態のフーチング計算は負のせん断力も大きさで耐力と比べる()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() Open_DFile(1, Wall1))
            ' 地震時の地盤反力 2 では自重が勝ち、基部のせん断力は負
            LB.mvar荷重地盤反力(0).地震時 = 2 : LB.mvar荷重地盤反力(1).地震時 = 2
            Set_Zairyou()
            CompKja_Fuc()
            CompMud_Fuc()
            CompW_Fuc()
            CompVcd_Fuc()
            Assert.Equal(-7.035, Kjc.SA(1), 3)
            ' 7.035 / 201.445 の切り上げ
            Assert.Equal(201.445, Kjc.Vcd(1, 0), 3)
            ' The ratio is positive although SA is negative, because the magnitude of the shear is
            ' compared with the capacity.
            Assert.Equal(0.035, Kjc.VdVcd(1, 0), 3)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub フーチングの荷重図は壁のフーチング寸法どおりの記録を書く()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dismissing(Sub() Open_DFile(1, Wall1))
            ' Print04 is called directly rather than through the menu, so only the footing report
            ' and its figure are written.
            Print04()
            ' 常時の荷重図（fcngLoad1: 地盤反力 P1-P3、fcngLoad2: 自重 q1-q2）。各ラベルの2行前が節点の線 "Y x y x y …"
            Dim lines = 帳票(dir, "LB_402a.pzk").ToList()
            ' Finds the first line starting with the label, steps back two lines and reads the
            ' second space-separated token as the node's x coordinate.
            Dim 節点x = Function(label As String) CInt(lines(lines.FindIndex(Function(l) l.StartsWith(label)) - 2).Split(" "c)(1))
            ' 節点はつま先 0・フーチング基部 1.0・後端 5.5 m
            Assert.Equal(1.0 / 5.5, (節点x("P2=") - 節点x("P1=")) / (節点x("P3=") - 節点x("P1=")), 2)
            Assert.Equal(節点x("P1="), 節点x("q1="))
            Assert.Equal(節点x("P2="), 節点x("q2="))
            ' The toe ground reaction 120.000 matches the value used in the moment example of the
            ' allowable stress test.
            Assert.Contains("P1=120.000 ", lines)
            ' 自重 = フーチング厚 0.5（先端）、0.5+ハンチ 0.3（基部）× 盤重 13.90
            Assert.Contains("q1=  6.950 ", lines)
            Assert.Contains("q2= 11.120 ", lines)
        Finally
            f.Close()
        End Try
    End Sub

End Class
