Imports System.IO
Imports System.Text
Imports System.Windows.Forms

' ファイル：新規作成・開く（LB2/KL2）・上書き保存・名前を付けて保存・最近使ったファイル・保存確認
Public Class FileJobTests
    ''' <summary>
    ''' All data files are written and compared in Shift-JIS, so Japanese text such as 業務名称
    ''' round-trips byte for byte.
    ''' </summary>
    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift-JIS")

    ''' <summary>ファイルダイアログ（Mono の DialogForm）のファイル名欄に name を入れて Open/Save を押す。</summary>
    Private Shared Function 選ぶ(name As String) As Action(Of Form)
        ' The file dialog is recognised by its editable (DropDown) combo box. A form without one
        ' is left untouched, so the same action can be passed for every dialog.
        Return Sub(d)
                   Dim cb = d.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   If cb Is Nothing Then Return
                   cb.Text = name
                   d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>Dismissing と同じく action 中のモーダルダイアログを閉じる。ファイルダイアログには name を選び、ほかは answer で答える。</summary>
    Private Shared Function 応える(action As Action, name As String, answer As DialogResult) As List(Of String)
        ' A 100 ms timer polls while action runs. Its Tick still fires inside a modal dialog's
        ' message loop, so it can close each dialog the action blocks on. Titles are recorded in
        ' the order they appear.
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The forms are copied with ToList first because closing a form
                               ' changes Application.OpenForms during the loop.
                               For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If d.Modal AndAlso d.Visible Then
                                       seen.Add(d.Text)
                                       ' Any form with a combo box is treated as the file dialog
                                       ' and gets name; every other modal form gets answer as its
                                       ' DialogResult.
                                       If d.Controls.OfType(Of ComboBox).Any() Then 選ぶ(name)(d) Else d.DialogResult = answer
                                       d.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer is stopped and disposed even if action throws, so it cannot close dialogs
            ' in later tests.
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>egk* の添字で引く配列（許容応力度, 形状標高, 潮位, 上載荷重, 地盤反力, 係数表, Wlim, EFai）。</summary>
    Private Shared Function 添字配列() As List(Of Array)
        ' The order matters: the first 22 entries are the live LB arrays that 別々の値を入れる writes
        ' through Take(22).
        Dim l As New List(Of Array) From {LB.許容応力度, LB.mvar形状標高, LB.潮位, LB.Wlim, LB.EFai, LB.GbB,
            LB.GmC, LB.GmS, LB.GfD, LB.GfS, LB.GfJ, LB.GfH, LB.GfW, LB.GfK, LB.GfDs, LB.GfF, LB.GfDv, LB.GfDf, LB.GfPu,
            LB.GbA, LB.GbC, LB.GiA}
        ' These last two entries are new arrays built from the current values, so writing into
        ' them would not reach LB. They serve only for comparison in 値の一覧.
        l.Add({LB.上載荷重(LEnum.enm荷重.ekj常時), LB.上載荷重(LEnum.enm荷重.ekj地震時), LB.上載荷重(LEnum.enm荷重.ekj引波時)})
        l.Add(LB.mvar荷重地盤反力.SelectMany(Function(r) {r.常時, r.地震時, r.引波時}).ToArray())
        Return l
    End Function

    ''' <summary>ファイルに書かれる添字すべてに別々の値を入れる（係数表の添字3は ef 列、GbB は 0-2 だけ書かれる）。</summary>
    Private Shared Sub 別々の値を入れる()
        ' k counts every slot written, so each slot gets a different value k × 0.5. Wlim uses k ×
        ' 0.0001 instead, which keeps its values small.
        Dim k = 0
        For Each a In 添字配列().Take(22)
            If a.Rank = 1 Then
                ' Only GbB(0) to GbB(2) are written to the file, so only those get distinct
                ' values; the rest keep their current values on both sides of the round trip.
                For i = 0 To If(a Is LB.GbB, 2, a.Length - 1)
                    k += 1 : a.SetValue(If(a Is LB.Wlim, k * 0.0001, k * 0.5), i)
                Next
            Else
                For i = 0 To a.GetLength(0) - 1
                    ' In the two-dimensional tables, row 3 has only column 0 in the file, and
                    ' every other row has columns 0 and 1. For example, with k at 40 before row 0,
                    ' that row gets 20.5 and 21.0.
                    For j = 0 To If(i = 3, 0, 1)
                        k += 1 : a.SetValue(k * 0.5, i, j)
                    Next
                Next
            End If
        Next
        ' 地盤反力 row i gets 10+i, 20+i and 30+i, so row 1 holds 11, 21 and 31, and no value repeats
        ' across rows or cases.
        LB.上載荷重(LEnum.enm荷重.ekj常時) = 1.5 : LB.上載荷重(LEnum.enm荷重.ekj地震時) = 2.5 : LB.上載荷重(LEnum.enm荷重.ekj引波時) = 3.5
        For i = 0 To 2
            LB.mvar荷重地盤反力(i).常時 = 10 + i : LB.mvar荷重地盤反力(i).地震時 = 20 + i : LB.mvar荷重地盤反力(i).引波時 = 30 + i
        Next
        ' A full-width name with brackets checks that multibyte text survives the Shift-JIS write
        ' and read.
        LB.業務名称 = "試験擁壁（第２工区）"
    End Sub

    Private Shared Function 値の一覧() As String
        ' Each array's values are joined with commas and the arrays with spaces, so a value read
        ' back into the wrong slot or array changes the string.
        Return String.Join(" ", 添字配列().Select(Function(a) String.Join(",", a.Cast(Of Double))))
    End Function

    <Fact>
    Public Sub 新規作成は無題の初期データに戻し比較用ファイルを書き直す()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim a = Path.Combine(dir, "DataFileA.LB2")
            ' DataFileA.LB2 is captured before any change so the test can check that 新規作成 rewrites
            ' it to this initial content.
            Dim 初期 = File.ReadAllText(a, SJIS)
            Dim x = Path.Combine(dir, "壁1.LB2")
            別々の値を入れる()
            Write_DFile(x)
            ' The file is first opened so the form shows non-initial data; 新規作成 must then clear
            ' the title, the name and 上載荷重 back to "10.000".
            Dismissing(Sub() Open_DFile(1, x))
            Assert.Equal("試験擁壁（第２工区）", f.Txt業務名称.Text)

            Dismissing(Sub() f.新規作成NToolStripMenuItem.PerformClick())

            Assert.EndsWith(" - 無題", f.Text)
            Assert.Equal("", f.Txt業務名称.Text)
            Assert.Equal("10.000", f.txt上載荷重常時.Text)
            Assert.Equal(初期, File.ReadAllText(a, SJIS))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 開くで選んだLB2ファイルの値が各タブに入り題名と保存先が変わる()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim x = Path.Combine(dir, "壁1.LB2")
            別々の値を入れる()
            LB.mvar寸法全高さ = 5.75
            LB.荷重土圧数(0) = 4 : LB.荷重土圧数(1) = 6       ' 変化点 常時 3・地震時 4
            LB.DeepBeamSw = 1
            For i = 2 To 5 : LB.有効かぶり(i) = 5.5 + i : Next
            LB.Fu補強筋.Kin = 3 : LB.Fu補強筋.Hon = 4       ' せん断補強筋 D13×4
            Write_DFile(x)
            ' Syokika resets LB, so anything shown after opening can only come from the file.
            Syokika()

            ' 取り消した 開く は画面をそのままにする（設計条件へ移らない）
            f.ToolStrip2ClickAction(f.TabControl形状)
            Assert.Equal({"開く"}, Dismissing(Sub() f.開くOToolStripMenuItem.PerformClick()))
            Assert.True(f.TabControl形状.Visible)

            ' 選ぶ(x) types the path into the file dialog and presses Open.
            Dim seen = Dismissing(Sub() f.開くOToolStripMenuItem.PerformClick(), DialogResult.OK, 選ぶ(x))

            Assert.Equal({"開く"}, seen)
            Assert.EndsWith(" Ver.5.0.4 - 壁1", f.Text)
            ' DATAPATH keeps a trailing "/" after the folder, and DATAFILE holds only the file
            ' name.
            Assert.Equal(dir & "/", DATAPATH)
            Assert.Equal("壁1.LB2", DATAFILE)
            Assert.Equal(x, RecentFile(1).Text)
            Assert.Equal("試験擁壁（第２工区）", f.Txt業務名称.Text)       ' 設計条件(1)
            Assert.Equal(7.0, Val(f.TxtHWL.Text))                          ' 潮位(0)
            Assert.Equal("1.500", f.txt上載荷重常時.Text)                ' 設計条件(2)
            Assert.Equal("5.750", f.txt寸法全高さ.Text)                  ' 形状
            Assert.Equal({"3", "4"}, {f.ComboKajuN0.Text, f.ComboKajuN1.Text}) ' 荷重
            ' EFai(2) is shown with five decimals, as "11.00000".
            Assert.Equal("11.00000", f.txtEFai2.Text)                  ' 限界
            Assert.True(f.RadioDeepBeamSw1.Checked)
            ' 有効かぶり(2) to (5) were set to 5.5 + i, so they read back as 7.5 to 10.5 in that order
            ' of text boxes.
            Assert.Equal({"7.5", "8.5", "9.5", "10.5"}, {f.txt有効かぶり底版上.Text, f.txt有効かぶり底版下.Text, f.txt有効かぶりフーチング上.Text, f.txt有効かぶりフーチング下.Text})
            ' 補強筋の断面積も読んだ種別と本数から求まる（計算と帳票が補強筋を数える）: 1.267×4×100
            Assert.Equal(506.8, LB.Fu補強筋.Aw, 6)
            ' After opening, DataFileA.LB2 holds exactly what was loaded, so later comparisons
            ' start from the opened data.
            Assert.Equal(File.ReadAllText(x, SJIS), File.ReadAllText(Path.Combine(dir, "DataFileA.LB2"), SJIS))

            ' 途中で切れたファイルは読めないと伝え、題名も値も開いていた 壁1 のまま
            Dim 切れ = Path.Combine(dir, "切れ.LB2")
            ' The copy keeps only the first 40 lines, so reading runs out partway through.
            File.WriteAllLines(切れ, File.ReadAllLines(x, SJIS).Take(40), SJIS)
            Dim ret = 0
            Assert.Equal({"読み込みエラー"}, Dismissing(Sub() ret = Open_DFile(1, 切れ)))
            ' Open_DFile returns 1 on a read error. The title and LB.Fu補強筋.Aw still match 壁1, so a
            ' failed read leaves the loaded data in place.
            Assert.Equal(1, ret)
            Assert.EndsWith(" - 壁1", f.Text)
            Assert.Equal(506.8, LB.Fu補強筋.Aw, 6)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 上書き保存は開いたファイルを同じ内容で書き直す()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            ' The file sits in its own subfolder so that the folder can be deleted later to make
            ' saving fail.
            Dim x = Path.Combine(dir, "壁", "壁1.LB2")
            Directory.CreateDirectory(Path.GetDirectoryName(x))
            別々の値を入れる()
            LB.mvar寸法全高さ = 5.75 : LB.mvar寸法底版奥行 = 3.4 : LB.mvar形状標高(0) = 3.5
            Write_DFile(x)
            Dim 元 = File.ReadAllText(x, SJIS)
            Dismissing(Sub() Open_DFile(1, x))
            ' The file is deleted so that the content compared next can only come from File_Save,
            ' which returns -1 here.
            File.Delete(x)

            Assert.Equal(-1, File_Save())

            Assert.Equal(元, File.ReadAllText(x, SJIS))
            Assert.Equal(元, File.ReadAllText(Path.Combine(dir, "DataFileA.LB2"), SJIS))

            ' 保存先のフォルダが無くなっていれば書けないと伝え、比較用ファイルは保存したときのまま
            f.Txt業務名称.Text = "変えた"
            ' Removing the folder makes the write fail. DataFileA.LB2 is then checked to show it
            ' changes only when a save succeeds.
            Directory.Delete(Path.GetDirectoryName(x), True)
            Assert.Equal({"書き込みエラー"}, Dismissing(Sub() File_Save()))
            Assert.Equal(元, File.ReadAllText(Path.Combine(dir, "DataFileA.LB2"), SJIS))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 保存ファイルの並びで添字配列の値がそれぞれの場所に読み戻される()
        Dim dir = MakeAppPath()
        Syokika()
        別々の値を入れる()
        Dim 書いた値 = 値の一覧()
        Dim x = Path.Combine(dir, "添字.LB2")
        Write_DFile(x)
        ' LB.ini clears the values so that the comparison proves they came back from the file;
        ' Read_DFile returns 0 on success.
        LB.ini()

        Assert.Equal(0, Read_DFile(x))

        Assert.Equal(書いた値, 値の一覧())
        Assert.Equal("試験擁壁（第２工区）", LB.業務名称)
    End Sub

    <Fact>
    Public Sub 無題の上書き保存は名前を付けて保存になり既存ファイルへは確認の上で書く()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim y = Path.Combine(dir, "新しい壁.LB2")
            f.Txt業務名称.Text = "一回目"
            ' With no file name yet, File_Save opens the 名前を付けて保存 dialog, and 選ぶ(y) supplies the
            ' path.
            Dim seen = Dismissing(Sub() File_Save(), DialogResult.OK, 選ぶ(y))

            Assert.Equal({"名前を付けて保存"}, seen)
            Assert.EndsWith(" - 新しい壁", f.Text)
            Assert.Equal("新しい壁.LB2", DATAFILE)
            Assert.Equal(y, RecentFile(1).Text)
            ' The third line (index 2) of an LB2 file holds 業務名称.
            Assert.Equal("一回目", File.ReadAllLines(y, SJIS)(2))
            Assert.Equal(File.ReadAllText(y, SJIS), File.ReadAllText(Path.Combine(dir, "DataFileA.LB2"), SJIS))

            ' 既存のファイル: 上書きの確認（CHECK）で「キャンセル」なら書かず、「はい」なら書く
            For Each r In {DialogResult.Cancel, DialogResult.Yes}
                f.Txt業務名称.Text = r.ToString()
                Dim ret = 0
                ' 応える is used here because one run must both fill the file dialog and answer CHECK
                ' with r.
                seen = 応える(Sub() ret = SaveAs_DFile(), y, r)
                Assert.Equal({"名前を付けて保存", "CHECK"}, seen)
                Assert.Equal(If(r = DialogResult.Yes, 0, -1), ret)
            Next
            Assert.Equal("Yes", File.ReadAllLines(y, SJIS)(2))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 重力式係船岸データKL2を読み込み上書き保存はKL2でなく別のLB2に書く()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim k = Path.Combine(dir, "岸壁.KL2")
            ' The test asserts that 2 on the second line becomes 設計基準仕様 1, that shape code 3
            ' selects Radio形状種類2, and that "4.5,12.0,6.0" is read as depth, height and width,
            ' giving 全幅 6.000.
            File.WriteAllLines(k, {"岸壁の試験", "2", "3.0,-8.0,-9.0", "1.5,0.8,0.0", "10,5,2", "20,11,9", "3",
                "4.5,12.0,6.0", "0.5,0.8,0.4", "1.0,10.0,0.3", "0,0,0", "0.2,3.0",
                "2", "0,10,15", "12,40,55", "0", "2", "0,0", "5,12", "0",
                "1,2,3", "4,5,6", "7,8,9", "1", "0,0", "0", "1,0", "引波", "0.5", "2", "4.0"}, SJIS)
            ' The raw bytes are kept to prove that saving never writes the KL2 file.
            Dim 元 = File.ReadAllBytes(k)

            Assert.Equal(0, Dismissing(Sub() Open_DFile(1, k)).Count)

            Assert.Equal("岸壁の試験", f.Txt業務名称.Text)
            Assert.Equal(1, LB.設計基準仕様)                          ' KL2 の 2 は 1
            Assert.True(f.Radio形状種類2.Checked)                     ' 形状コード 3 は 2
            Assert.Equal("6.000", f.txt寸法全幅.Text)                 ' 奥行,高さ,巾 の順
            Assert.Equal(1.0, LB.mvarFhkA)                            ' (巾 6 - L 4) / 2
            ' A KL2 file is opened under its own name plus ".LB2", so File_Save writes 岸壁.KL2.LB2
            ' beside it.
            Assert.Equal("岸壁.KL2.LB2", DATAFILE)

            File_Save()

            Assert.Equal(元, File.ReadAllBytes(k))
            Assert.Equal("岸壁の試験", File.ReadAllLines(k & ".LB2", SJIS)(2))

            ' 途中で切れた KL2 は読めないと伝え、開いていたデータのまま
            Dim 切れ = Path.Combine(dir, "切れ.KL2")
            ' Only five lines are kept, so reading stops early. The result is 読み込みエラー, return
            ' value 1, and DATAFILE and mvarFhkA unchanged.
            File.WriteAllLines(切れ, File.ReadAllLines(k, SJIS).Take(5), SJIS)
            Dim ret = 0
            Assert.Equal({"読み込みエラー"}, Dismissing(Sub() ret = Open_DFile(1, 切れ)))
            Assert.Equal(1, ret)
            Assert.Equal("岸壁.KL2.LB2", DATAFILE)
            Assert.Equal(1.0, LB.mvarFhkA)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 最近使ったファイルは新しい順に並び項目から開き直せ無いファイルは名前を変えない()
        Dim dir = MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim p = Function(n As String) Path.Combine(dir, n & ".LB2")
            For Each n In {"a", "b", "c", "d", "e"}
                LB.業務名称 = n
                Write_DFile(p(n))
                UpdateFileMenu(p(n))
            Next
            ' Adding c again moves it to the front instead of listing it twice, which gives the
            ' order c, e, d, b in items 02 to 05.
            UpdateFileMenu(p("c"))
            Assert.Equal({p("c"), p("e"), p("d"), p("b")}, {f.MenuItem_RecentFile02.Text, f.MenuItem_RecentFile03.Text, f.MenuItem_RecentFile04.Text, f.MenuItem_RecentFile05.Text})

            ' Opening d from item 04 moves it to the front, so the list becomes d, c, e, b.
            Dismissing(Sub() f.MenuItem_RecentFile04.PerformClick())
            Assert.EndsWith(" - d", f.Text)
            Assert.Equal("d", f.Txt業務名称.Text)
            Assert.Equal(p("d"), f.MenuItem_RecentFile02.Text)

            ' 移動したファイル: 読み込みエラーを出し、開いているファイル名（保存先）はそのまま
            File.Delete(p("c"))
            Dim seen = Dismissing(Sub() f.MenuItem_RecentFile03.PerformClick())
            Assert.Equal({"読み込みエラー"}, seen)
            Assert.EndsWith(" - d", f.Text)
            Assert.Equal("d.LB2", DATAFILE)
            Assert.Equal({"読み込みエラー"}, Dismissing(Sub() Open_DFile(1, Path.Combine(dir, "無い.KL2"))))
            Assert.Equal("d.LB2", DATAFILE)
            Assert.Equal("d", LB.業務名称)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 保存確認はデータを変えたときだけ出て答えを返す()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim ret As Object = Nothing
            ' With unchanged data SaveCheck shows no dialog and returns 0. After an edit it asks
            ' 保存確認 and returns 1 for No and 2 for Cancel.
            Assert.Empty(Dismissing(Sub() ret = SaveCheck()))
            Assert.Equal(0, ret)

            f.Txt業務名称.Text = "変更"
            Assert.Equal({"保存確認"}, Dismissing(Sub() ret = SaveCheck(), DialogResult.No))
            Assert.Equal(1, ret)
            Assert.Equal({"保存確認"}, Dismissing(Sub() ret = SaveCheck(), DialogResult.Cancel))
            Assert.Equal(2, ret)
        Finally
            f.Close()
        End Try
    End Sub
End Class
