Imports System.Drawing
Imports System.Windows.Forms

' 入力画面（設計条件・形状・荷重・検討位置・吊筋・鉄筋設計・模式図）と、その表・図・即時に働く欄
Public Class ScreenJobTests

    ' 完成した擁壁（前壁垂直・フーチング台形、扶壁1枚）を入力欄と土圧の表に入れる
    Private Shared Sub 擁壁を入力する(f As WLB_SI4.frmMain)
        ' The wall is entered through the same text boxes a user would type into, so the form's
        ' own reading code is what gets exercised.
        f.Txt天端高.Text = "3.0" : f.Txtブロック据付高.Text = "-5.0" : f.Txt盛土高.Text = "3.0"
        f.TxtHWL.Text = "2.0" : f.TxtLWL.Text = "0.0" : f.TxtRWL.Text = "0.7"
        f.Radio形状種類0.Checked = True
        f.txt寸法全幅.Text = "5.0" : f.txt寸法全高さ.Text = "8.0" : f.txt寸法底版奥行.Text = "5.0"
        f.txt寸法前壁厚.Text = "0.5" : f.txt寸法底版厚.Text = "0.6" : f.txt寸法ハンチ厚.Text = "0.3"
        f.txt寸法扶壁厚.Text = "0.4" : f.txt寸法扶壁頂長.Text = "0.5" : f.txt寸法扶壁背高.Text = "1.0"
        f.txt寸法フーチング長.Text = "1.0" : f.txt寸法フーチング厚.Text = "0.6" : f.txt寸法フーチングハンチ.Text = "0.2"
        f.txt検討前壁Iti0.Text = "2.0" : f.txt検討前壁Iti1.Text = "4.0"
        f.txt検討扶壁Iti0.Text = "2.0" : f.txt検討扶壁Iti1.Text = "4.0"
        For j = 0 To 2
            ' Choose returns Object, and the declared type converts it to the grid for each load
            ' case j.
            Dim g As DataGridView = Choose(j + 1, f.AeC_GRID土圧0, f.AeC_GRID土圧1, f.AeC_GRID土圧2)
            For r = 0 To g.RowCount - 1
                ' Heights fall by 2 per row from 3.000, and pressures are 10 + 10r + 5j, so each
                ' grid holds different values (row 1 of grid 2 is 30.000).
                If CStr(g(0, r).Value) <> "----" Then g(0, r).Value = Format(3 - r * 2, "0.000")
                g(1, r).Value = Format(10 + r * 10 + j * 5, "0.000")
            Next
        Next
    End Sub

    ' 表のセルに利用者と同じく文字を打ち込んで確定する
    Private Shared Sub 打ち込む(g As DataGridView, col As Integer, row As Integer, txt As String)
        ' Editing goes through CurrentCell, BeginEdit and EndEdit, so the grid's own validation
        ' and formatting run on commit.
        g.CurrentCell = g(col, row)
        g.BeginEdit(True)
        g.EditingControl.Text = txt
        g.EndEdit()
    End Sub

    ' 欄に打ち込んで次の欄へ移る（Leave / LostFocus が走る）
    Private Shared Sub 入力して離れる(t As TextBox, txt As String, 次 As Control)
        t.Focus()
        t.Text = txt
        次.Focus()
    End Sub

    ''' <summary>
    ''' Walks up the parent chain; the result is True when page is the control itself or any
    ''' ancestor.
    ''' </summary>
    Private Shared Function 載っている(c As Control, page As TabPage) As Boolean
        Do While c IsNot Nothing
            If c Is page Then Return True
            c = c.Parent
        Loop
        Return False
    End Function

    <Fact>
    Public Sub 入力画面のボタンとメニューはそれぞれのタブと図を出す()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim tabs = {f.TabControl設計条件, f.TabControl形状, f.TabControl荷重, f.TabControl検討位置, f.TabControl吊筋, f.TabControl鉄筋設計, f.TabControl模式図}
            Dim btns = {f.ToolStripButton設計, f.ToolStripButton形状, f.ToolStripButton荷重, f.ToolStripButton検討位置, f.ToolStripButton吊筋, f.ToolStripButton鉄筋設計, f.ToolStripButton模式図}
            Dim menus = {f.設計条件ToolStripMenuItem, f.形状ToolStripMenuItem, f.荷重ToolStripMenuItem, f.検討位置ToolStripMenuItem, f.吊筋ToolStripMenuItem, f.鉄筋設計ToolStripMenuItem, f.模式図ToolStripMenuItem}
            ' Before each click the design tab is shown again, so every button and menu item is
            ' checked switching from the same starting view.
            For i = 6 To 0 Step -1
                For Each item As ToolStripItem In {btns(i), menus(i)}
                    f.ToolStripButton設計.PerformClick()
                    Assert.Empty(Dismissing(Sub() item.PerformClick()))
                    For k = 0 To 6
                        ' Only the matching tab may be visible and only its button checked; k = i
                        ' gives the expected Boolean.
                        Assert.Equal(k = i, tabs(k).Visible)
                        Assert.Equal(k = i, btns(k).Checked)
                    Next
                Next
            Next
            ' Opening these two tabs in turn makes sure their pictures, and the shape picture, all
            ' have background images.
            f.ToolStripButton検討位置.PerformClick()
            f.ToolStripButton吊筋.PerformClick()
            Assert.NotNull(f.Pickeijyo.BackgroundImage)
            Assert.NotNull(f.Pic検討位置.BackgroundImage)
            Assert.NotNull(f.Pic吊筋.BackgroundImage)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 土圧の荷重数を変えると表の行が変わり打ち込んだ値は残ってLBに読まれる()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            f.ToolStripButton荷重.PerformClick()
            Dim g = f.AeC_GRID土圧0
            Assert.True(g.Visible AndAlso 載っている(g, f.TabPage土圧))
            Assert.Equal(4, g.RowCount)                     ' 荷重数 3 → 2 × (3 − 1) 行

            打ち込む(g, 1, 0, "12.5")
            Assert.Equal("12.500", g(1, 0).Value)            ' Set_KetaMoji(1, "#0.000", True)
            打ち込む(g, 1, 1, "abc")
            Assert.Equal("0.000", g(1, 1).Value)             ' 数値だけの列：数値以外は元に戻す
            ' Ctrl+V：タブ・改行区切りを現在のセルから右下へ、数値だけの列の数値以外は元のまま
            Clipboard.SetText("1" & vbTab & "8" & vbCrLf & "-1" & vbTab & "x")
            g.CurrentCell = g(0, 2)
            ' ProcessDataGridViewKey is protected, so it is called by reflection to send Ctrl+V
            ' through the grid's own key handling; True means the key was handled.
            Assert.True(GetType(DataGridView).GetMethod("ProcessDataGridViewKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New KeyEventArgs(Keys.Control Or Keys.V)}))
            ' Pasting from cell (0,2) fills row 2 with 1 and 8 and row 3 with −1 and x; x is
            ' rejected, so that cell stays 0.000.
            Assert.Equal({"1.000", "8.000", "-1.000", "0.000"}, {g(0, 2).Value, g(1, 2).Value, g(0, 3).Value, g(1, 3).Value})

            ' Four points give 2×(4−1) = 6 rows; the earlier 12.500 in row 0 survives, and the
            ' height cells of rows 2 and 4 show "----".
            f.ComboKajuN0.Text = "4"
            Assert.Equal(6, g.RowCount)
            Assert.Equal("12.500", g(1, 0).Value)
            Assert.Equal("----", g(0, 2).Value)
            Assert.Equal("----", g(0, 4).Value)
            打ち込む(g, 1, 5, "7")

            ' Leaving the load tab is what copies the grid into the values read below.
            f.ToolStripButton形状.PerformClick()
            Assert.Equal(4, CInt(LB.土圧荷重変化点数(0)))
            Assert.Equal(6, CInt(LB.荷重土圧数(0)))
            Assert.Equal(12.5, LB.mvar荷重土圧(0, 0).P)
            Assert.Equal(7.0, LB.mvar荷重土圧(5, 0).P)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 残留水圧と引き波波圧と地盤反力の表はそのタブにあり打ち込んだ値をLBに読む()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            f.Radio許容応力度法.Checked = True
            f.Radio常時引き波時.Checked = True
            f.ToolStripButton荷重.PerformClick()
            ' Each tuple holds a grid, the tab page it must sit on, and the column that takes the
            ' value: 1 for the two water pressure grids, 0 for ground reaction.
            For Each t In {Tuple.Create(f.AeC_GRID残留水圧0, f.TabPage残留水圧, 1),
                           Tuple.Create(f.AeC_GRID引き波波圧, f.TabPage引き波波圧, 1),
                           Tuple.Create(f.AeC_GRID地盤反力0, f.TabPage地盤反力, 0)}
                ' The tab is selected first so its grid is visible and can be edited.
                f.TabControl荷重.SelectedTab = t.Item2
                Assert.True(t.Item1.Visible AndAlso 載っている(t.Item1, t.Item2), t.Item1.Name)
                打ち込む(t.Item1, t.Item3, 1, "4.25")
            Next
            f.ToolStripButton形状.PerformClick()
            Assert.Equal(4.25, LB.mvar荷重残留水圧(1, 0).P)
            Assert.Equal(4.25, LB.mvar荷重引波圧(1).P)
            Assert.Equal(4.25, LB.mvar荷重地盤反力(1).常時)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 許容応力度法の鉄筋設計タブは照査表を埋めフーチングの鉄筋を変えると計算し直す()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            擁壁を入力する(f)
            f.Radio許容応力度法.Checked = True
            f.ToolStripButton鉄筋設計.PerformClick()
            ' Each tab is paired with its allowable stress check grid; opening the tab must fill
            ' the first cell with a number.
            For Each t In {Tuple.Create(f.TabPage前壁陸側, f.AeC_GRID許容前壁), Tuple.Create(f.TabPage底版上側, f.AeC_GRID許容底版),
                           Tuple.Create(f.TabPageフーチング, f.AeC_GRID許容フーチング), Tuple.Create(f.TabPage扶壁, f.AeC_GRID許容扶壁),
                           Tuple.Create(f.TabPage抜け出し, f.AeC_GRID許容抜け出し)}
                f.TabControl鉄筋設計.SelectedTab = t.Item1
                Assert.True(t.Item2.Visible AndAlso 載っている(t.Item2, t.Item1), t.Item2.Name)
                Assert.True(IsNumeric(t.Item2(0, 0).Value), t.Item2.Name)
            Next

            f.TabControl鉄筋設計.SelectedTab = f.TabPageフーチング
            Dim g = f.AeC_GRID許容フーチング
            Assert.Equal("0.00", g(0, 6).Value)                 ' 鉄筋量 As (cm2)
            入力して離れる(f.Txtピッチ断1フ, "250", f.Cmb種1断1フ)
            f.Cmb種1断1フ.SelectedIndex = 7                      ' D25 @250 → 5.067 × 4
            Assert.Equal("20.27", g(0, 6).Value)
            Assert.Equal(7, CInt(LB.フーチング鉄筋種別(0)))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 限界状態設計法の鉄筋設計タブは全部材を計算して照査表を埋めフーチングの鉄筋を変えると計算し直す()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            擁壁を入力する(f)
            ' One buttress is chosen before the limit state method is selected.
            f.Radio扶壁数1.Checked = True
            f.Radio限界状態設計法.Checked = True
            f.ToolStripButton鉄筋設計.PerformClick()
            For Each t In {Tuple.Create(f.TabPage前壁陸側, f.AeC_GRID限界終局前壁), Tuple.Create(f.TabPage前壁海側, f.AeC_GRID限界使用前壁),
                           Tuple.Create(f.TabPage底版上側, f.AeC_GRID限界終局底版), Tuple.Create(f.TabPage底版下側, f.AeC_GRID限界使用底版),
                           Tuple.Create(f.TabPageフーチング, f.AeC_GRID限界終局せん断フーチング), Tuple.Create(f.TabPage扶壁, f.AeC_GRID限界終局扶壁),
                           Tuple.Create(f.TabPage抜け出し, f.AeC_GRID限界抜け出し)}
                ' Selecting each tab triggers the member calculation, which must finish without
                ' any dialog.
                Assert.Empty(Dismissing(Sub() f.TabControl鉄筋設計.SelectedTab = t.Item1))
                Assert.True(t.Item2.Visible AndAlso 載っている(t.Item2, t.Item1), t.Item2.Name)
                Assert.True(IsNumeric(t.Item2(0, 0).Value), t.Item2.Name)
            Next

            f.TabControl鉄筋設計.SelectedTab = f.TabPageフーチング
            ' The footing grid read here is a different grid from the shear grid checked in the
            ' loop; row 2 holds As and row 3 holds Mud.
            Dim g = f.AeC_GRID限界終局フーチング
            Assert.Equal("0.00", g(0, 2).Value)                 ' 鉄筋量 As (cm2)
            入力して離れる(f.Txtピッチ断1フ, "250", f.Cmb種1断1フ)
            f.Cmb種1断1フ.SelectedIndex = 7
            Assert.Equal("20.27", g(0, 2).Value)
            Assert.True(Val(g(0, 3).Value) > 0)                 ' 断面耐力 Mud
            ' The chosen bar type is also stored in Kjc.Tk1.
            Assert.Equal(7, CInt(Kjc.Tk1))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 限界状態設計法のフーチングはせん断補強筋を欄に出し次の読み取りでも保つ()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            擁壁を入力する(f)
            f.Radio限界状態設計法.Checked = True
            ' ファイルから読んだ値（Read_DFile と同じく LB.Fu補強筋 に入っている）
            LB.Fu補強筋.Kin = 4 : LB.Fu補強筋.S = 150 : LB.Fu補強筋.αs = 45 : LB.Fu補強筋.Hon = 2
            f.ToolStripButton鉄筋設計.PerformClick()
            f.TabControl鉄筋設計.SelectedTab = f.TabPageフーチング
            Assert.True(f.Panel補強筋.Visible)
            Assert.Equal("D16", f.Cmb補強筋Kin.Text)
            Assert.Equal("150", f.Txt補強筋S.Text)
            Assert.Equal("45", f.Txt補強筋αs.Text)
            Assert.Equal("2", f.Txt補強筋Hon.Text)

            f.ToolStripButton形状.PerformClick()                ' GetValue → Get_配筋情報(4)
            Assert.Equal(4, CInt(LB.Fu補強筋.Kin))
            Assert.Equal(150.0, LB.Fu補強筋.S)
            Assert.Equal(45.0, LB.Fu補強筋.αs)
            Assert.Equal(2.0, LB.Fu補強筋.Hon)
            ' Aw is the D16 area 1.986 times Hon 2, times 100.
            Assert.Equal(1.986 * 2 * 100, LB.Fu補強筋.Aw, 6)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 鉄筋種別の欄は計算が使う鉄筋径と同じ順に並ぶ()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            Dim combos As New List(Of ComboBox)
            Dim 集める As Action(Of Control) = Nothing
            集める = Sub(c)
                         ' Every control is walked recursively; the bar combos are those named
                         ' from Cmb種 plus Cmb補強筋Kin.
                         For Each k As Control In c.Controls
                             If TypeOf k Is ComboBox AndAlso (k.Name.StartsWith("Cmb種") Or k.Name = "Cmb補強筋Kin") Then combos.Add(k)
                             集める(k)
                         Next
                     End Sub
            集める(f)
            ' All 30 combos hold 13 items, and items 1 to 12 follow 鉄筋径 in order, so a
            ' SelectedIndex is the bar index used in the calculation (index 7 is D25 above).
            Assert.Equal(30, combos.Count)
            For Each c In combos
                Assert.Equal(13, c.Items.Count)
                For i = 1 To 12
                    Assert.Equal(Trim(鉄筋径(i, LEnum.eti鉄筋Info.呼称)), CStr(c.Items(i)))
                Next
            Next
        Finally
            f.Close()
        End Try
    End Sub

    Private Shared Function 描いた絵(f As WLB_SI4.frmMain) As Bitmap
        ' Renders PicMain into a bitmap of the same size, so the test checks what is actually
        ' drawn.
        Dim bm As New Bitmap(f.PicMain.Width, f.PicMain.Height)
        f.PicMain.DrawToBitmap(bm, New Rectangle(0, 0, bm.Width, bm.Height))
        Return bm
    End Function

    Private Shared Function 明るい点(bm As Bitmap) As List(Of Point)
        Dim l As New List(Of Point)
        For x = 0 To bm.Width - 1
            For y = 0 To bm.Height - 1
                Dim c = bm.GetPixel(x, y)
                ' A pixel counts as bright when R+G+B exceeds 60; CInt makes the sum an Integer,
                ' since adding Byte values as Byte could overflow.
                If CInt(c.R) + c.G + c.B > 60 Then l.Add(New Point(x, y))
            Next
        Next
        Return l
    End Function

    <Fact>
    Public Sub 模式図は常時と地震時の荷重を描きホイールで拡大縮小の倍率が変わる()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            擁壁を入力する(f)
            f.ToolStripButton模式図.PerformClick()
            Assert.True(f.TabControl模式図.Visible)
            Dim 常時 = 明るい点(描いた絵(f))
            f.TabControl模式図.SelectedTab = f.TabPage荷重模式図2
            Assert.Equal("荷重模式図(地震時)", f.TabPage荷重模式図2.Text)
            ' Selecting the seismic tab moves PicMain onto that page, so the second drawing is the
            ' seismic one.
            Assert.Same(f.TabPage荷重模式図2, f.PicMain.Parent)
            Dim 地震時 = 明るい点(描いた絵(f))
            Assert.True(常時.Count > 1000)
            Assert.True(地震時.Count > 1000)
            ' The bright-point lists are compared point by point, so any difference in the drawn
            ' pressures makes them unequal.
            Assert.NotEqual(常時, 地震時)                         ' 土圧の強度が違う

            ' ホイール（保護メンバーなので反射で呼ぶ）：上で拡大、下で縮小
            Dim z = z_scl
            Dim wheel = GetType(Control).GetMethod("OnMouseWheel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' A delta of +120 multiplies z_scl by 1.25, and −120 divides it again, returning it to
            ' its starting value.
            wheel.Invoke(f.PicMain, {New MouseEventArgs(MouseButtons.None, 0, 100, 100, 120)})
            Assert.Equal(z * 1.25, z_scl, 6)
            wheel.Invoke(f.PicMain, {New MouseEventArgs(MouseButtons.None, 0, 100, 100, -120)})
            Assert.Equal(z, z_scl, 6)
            Assert.True(明るい点(描いた絵(f)).Count > 1000)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 模式図の水位の標高は擁壁の図と同じ縮尺で壁の高さに描く()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            擁壁を入力する(f)
            ' 高さ 6 m・奥行 6 m（高さが奥行の 1.25 倍に満たない）、H.W.L は天端と同じ +1.000
            f.Txt天端高.Text = "1.0" : f.Txt盛土高.Text = "1.0" : f.TxtHWL.Text = "1.0" : f.txt寸法全高さ.Text = "6.0"
            f.ToolStripButton模式図.PerformClick()
            Dim 点 = 明るい点(描いた絵(f))
            ' 標高の下線（本体図の左、長い横線）のいちばん上の行と、本体図（x 250-450）の天端の行
            Dim 下線 = 点.Where(Function(p) p.X < 245).GroupBy(Function(p) p.Y).Where(Function(g) g.Count() > 60).Min(Function(g) g.Key)
            ' The topmost bright pixel in the body drawing (x 250 to 450) is the wall crest.
            Dim 天端 = 点.Where(Function(p) p.X >= 250 AndAlso p.X <= 450).Min(Function(p) p.Y)
            ' The H.W.L. underline and the crest must lie within 2 pixels, since both are at
            ' +1.000.
            Assert.InRange(下線 - 天端, -2, 2)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub γbについてはフーチングのせん断耐力の検討方法ごとに計算が使う部材係数を示す()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            f.ToolStripButton設計.PerformClick()
            f.TabControl設計条件.SelectedTab = f.TabPage設計限界
            ' Every factor is given a distinct value, so the message shows which field each number
            ' came from.
            f.txtGbC断面常時.Text = "1.31" : f.txtGbC断面地震.Text = "1.32" : f.txtGbC使用性.Text = "1.03"
            f.txtGbD断面常時.Text = "1.11" : f.txtGbD断面地震.Text = "1.12" : f.txtGbD使用性.Text = "1.01"
            ' The no-reinforcement block lists all three factors in both cases.
            Dim なし = "【部材係数γb】－【せん断(補強筋なし)】" & vbCrLf & "　断面常時 1.31　断面地震 1.32　使用性 1.03" & vbCrLf
            f.RadioDeepBeamSw0.Checked = True
            ' For bar members, the no-reinforcement block comes first and the with-reinforcement
            ' block omits 使用性; for deep beams the with-reinforcement block comes first with all
            ' three factors.
            Assert.Equal("フーチングのせん断耐力（棒部材）に用いる部材係数γb" & vbCrLf & vbCrLf & なし & "補強筋ありの時" & vbCrLf &
                         "【部材係数γb】－【せん断(補強筋あり)】" & vbCrLf & "　断面常時 1.11　断面地震 1.12" & vbCrLf, 文面(Sub() f.Button1.PerformClick()))
            f.RadioDeepBeamSw1.Checked = True
            Assert.Equal("フーチングのせん断耐力（ディープビーム）に用いる部材係数γb" & vbCrLf & vbCrLf & "補強筋ありの時" & vbCrLf &
                         "【部材係数γb】－【せん断(補強筋あり)】" & vbCrLf & "　断面常時 1.11　断面地震 1.12　使用性 1.01" & vbCrLf & "補強筋なしの時" & vbCrLf & なし,
                         文面(Sub() f.Button1.PerformClick()))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub 数値欄を離れるとSetValueと同じ書式で書き直す()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            f.ToolStripButton設計.PerformClick()
            入力して離れる(f.Txt天端高, "3", f.Txtブロック据付高)
            ' Elevations are rewritten with a sign, three decimals and two trailing spaces.
            Assert.Equal("+3.000  ", f.Txt天端高.Text)
            f.ToolStripButton形状.PerformClick()
            入力して離れる(f.txt寸法全高さ, "8.1234", f.txt寸法全幅)
            ' Dimensions are rounded to three decimals and written without a sign.
            Assert.Equal("8.123", f.txt寸法全高さ.Text)
            入力して離れる(f.txt寸法全幅, "", f.txt寸法全高さ)
            Assert.Equal("", f.txt寸法全幅.Text)                 ' 未入力は空白のまま
            入力して離れる(f.txt寸法フーチング長, "", f.txt寸法全高さ)
            Assert.Equal("0.000", f.txt寸法フーチング長.Text)    ' Val で 0 になる欄

            ' SetValue が書く文字と同じ
            f.ToolStripButton設計.PerformClick()
            ' GetBlockInfo fills the fields again, and the text must match what leaving the field
            ' produced.
            f.GetBlockInfo()
            Assert.Equal("+3.000  ", f.Txt天端高.Text)
            Assert.Equal("8.123", f.txt寸法全高さ.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ラジオボタンは選んだときに欄とパネルを切り替える()
        MakeAppPath()
        Dim f = ShowMain()
        Try
            ' The entry panel is enabled only while Sw1 is selected.
            f.Radio有効かぶりSw1.Checked = True
            Assert.True(f.Panel有効かぶり入力値.Enabled)
            f.Radio有効かぶりSw0.Checked = True
            Assert.False(f.Panel有効かぶり入力値.Enabled)

            ' The backwash and hydrodynamic pressure groups are enabled only one at a time.
            f.Radio常時引き波時.Checked = True
            Assert.True(f.GroupBox引き波時.Enabled)
            Assert.False(f.GroupBox動水圧.Enabled)
            f.Radio常時地震時.Checked = True
            Assert.False(f.GroupBox引き波時.Enabled)
            Assert.True(f.GroupBox動水圧.Enabled)
            ' 吊筋の状態 1 のまま 6 本を選ぶと状態は 0 に戻り、状態の欄は選べなくなる
            f.Radio吊筋状態1.Checked = True
            f.Radio6本.Checked = True
            Assert.True(f.Radio吊筋状態0.Checked)
            Assert.False(f.GroupBox吊筋状態.Enabled)

            ' 鉄筋設計のタブを開いたまま設計法を切り替える
            擁壁を入力する(f)
            f.Radio限界状態設計法.Checked = True
            f.ToolStripButton鉄筋設計.PerformClick()
            f.TabControl鉄筋設計.SelectedTab = f.TabPageフーチング
            ' Index 5 is chosen under the limit state method before switching, to test that each
            ' method keeps its own choice.
            f.Cmb種1断1フ.SelectedIndex = 5
            f.Radio許容応力度法.Checked = True
            ' Switching sets 設計手法 to 0 for allowable stress and 1 for limit state, and shows the
            ' matching footing panel.
            Assert.Equal(0, CInt(LB.設計手法))
            Assert.True(f.Pnl配筋許容フ.Visible)
            Assert.False(f.Pnl配筋限界フ.Visible)
            Assert.True(IsNumeric(f.AeC_GRID許容フーチング(0, 0).Value))
            Assert.Equal(0, f.Cmb種1断1フ.SelectedIndex)          ' 許容応力度法の鉄筋（未入力）
            f.Radio限界状態設計法.Checked = True
            Assert.Equal(1, CInt(LB.設計手法))
            Assert.True(f.Pnl配筋限界フ.Visible)
            Assert.False(f.Pnl配筋許容フ.Visible)
            Assert.Equal(5, f.Cmb種1断1フ.SelectedIndex)          ' 限界状態設計法の鉄筋は残る
        Finally
            f.Close()
        End Try
    End Sub

End Class
