' Handles tab changes on the main form and the zoom and mouse behaviour of the load diagram
' picture box PicMain. Tab切替Action updates the status-bar prompts and enables or disables controls
' for the selected tab. For reinforcement tabs it moves shared input panels into that tab, and in
' the non-zero 設計手法 it runs the calculation routines before filling the grids. It also sets
' Now模式図状態, which PicMain_Paint passes to GeneralDraw. Zoom works as a small state machine: the
' buttons set mb_MouseEditMode and Mouse_sw, MouseDown records a start point and sets
' Raber_DispSW, MouseMove stores the current point and repaints, and MouseUp applies a click zoom
' or an area zoom before re-arming.
Imports System.Math
Imports Microsoft.VisualBasic.Strings

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for the newly selected tab of WTab and dispatches on its Name. The design-condition
    ''' tabs fall through with no action, and the other groups set the status prompt and clear the
    ''' coordinate label.
    ''' </summary>
    Private Sub Tab切替Action(ByVal WTab As TabControl)


        ' Runs first on every tab switch, before any tab-specific setup below.
        Call SetBlockInfo()

        ' Pa is the panel shown for the current 設計手法 and Pb the one hidden. Pn is the input panel
        ' moved into Pa. AG and AGK are the grids handed to the grid-filling routines, and AGK is
        ' only assigned for the front wall, base slab and 扶壁 in the non-zero method.
        Dim Pa As Panel = Nothing, Pb As Panel = Nothing, Pn As Panel = Nothing
        Dim AG As AEC_GRID = Nothing, AGK As AEC_GRID = Nothing

        Select Case WTab.SelectedTab.Name
            Case TabPage設計条件1.Name, TabPage設計条件2.Name, TabPage設計限界.Name
            Case TabPage形状寸法.Name
                ToolStripStatusLabel1.Text = "形状寸法を設定してください"
                ToolStripStatusLabel2.Text = ""
            Case TabPage土圧.Name, TabPage残留水圧.Name, TabPage引き波波圧.Name, TabPage負の揚圧力.Name, TabPage動水圧.Name, _
                    TabPage前壁摩擦力他.Name
                ToolStripStatusLabel1.Text = "荷重を設定してください"
                ToolStripStatusLabel2.Text = ""
            Case TabPage検討位置.Name
                ToolStripStatusLabel1.Text = "検討位置を設定してください"
                ToolStripStatusLabel2.Text = ""
            Case TabPage吊筋.Name
                ' When 形状種類 is 2, the three-bar and state-0 radios are forced on and both group
                ' boxes are locked. Otherwise the six-bar option is available only when NFhk is
                ' non-zero, and a stale six-bar choice is moved back to three.
                If LB.形状種類 = 2 Then
                    Radio3本.Checked = True
                    Radio吊筋状態0.Checked = True
                    GroupBox吊筋本数.Enabled = False
                    GroupBox吊筋状態.Enabled = False
                Else
                    If LB.NFhk = 0 Then
                        Radio6本.Enabled = False
                        If Radio6本.Checked Then
                            Radio3本.Checked = True
                        End If
                    Else
                        Radio6本.Enabled = True
                    End If
                    GroupBox吊筋本数.Enabled = True
                    GroupBox吊筋状態.Enabled = True
                End If


                ' Runs after the radio states are settled, so it sees the final selection.
                Call Pic形状種類mangaSet()

                ToolStripStatusLabel1.Text = "吊筋を設定してください"
                ToolStripStatusLabel2.Text = ""

            Case TabPage前壁陸側.Name, TabPage前壁海側.Name, TabPage底版上側.Name, TabPage底版下側.Name, _
                    TabPageフーチング.Name, TabPage扶壁.Name, TabPage抜け出し.Name
                ' The tab's Tag becomes the group number OldGNo, which selects the data set and
                ' grid routine further down.
                OldGNo = WTab.SelectedTab.Tag

                ' Each member keeps one pair of allowable and limit panels. Which of the two
                ' becomes Pa swaps with 設計手法, so the same input panel Pn always ends up inside the
                ' visible one.
                If WTab.SelectedTab.Name = TabPage前壁陸側.Name Or WTab.SelectedTab.Name = TabPage前壁海側.Name Then
                    If LB.NFhk = 0 Then
                        ' With NFhk equal to 0, the sea-side front wall tab is disabled, and the
                        ' base lower-side tab is handled the same way below.
                        TabPage前壁海側.Enabled = False
                    Else
                        TabPage前壁海側.Enabled = True
                    End If

                    Pn = Pnl配筋入力前壁
                    If LB.設計手法 = 0 Then
                        ' The seismic section panels are hidden in method 0 and shown otherwise.
                        ' The front wall has four of them, while the base slab and 扶壁 have three
                        ' each.
                        Pnl地震時断1前.Visible = False
                        Pnl地震時断2前.Visible = False
                        Pnl地震時断3前.Visible = False
                        Pnl地震時断4前.Visible = False
                        Pa = Pnl配筋許容前
                        Pb = Pnl配筋限界前

                        AG = AeC_GRID許容前壁
                    Else
                        Pnl地震時断1前.Visible = True
                        Pnl地震時断2前.Visible = True
                        Pnl地震時断3前.Visible = True
                        Pnl地震時断4前.Visible = True
                        Pa = Pnl配筋限界前
                        Pb = Pnl配筋許容前
                        AG = AeC_GRID限界終局前壁
                        AGK = AeC_GRID限界使用前壁
                    End If
                ElseIf WTab.SelectedTab.Name = TabPage底版上側.Name Or WTab.SelectedTab.Name = TabPage底版下側.Name Then
                    If LB.NFhk = 0 Then
                        TabPage底版下側.Enabled = False
                    Else
                        TabPage底版下側.Enabled = True
                    End If


                    Pn = Pnl配筋入力底版
                    If LB.設計手法 = 0 Then
                        Pnl地震時断1底.Visible = False
                        Pnl地震時断2底.Visible = False
                        Pnl地震時断3底.Visible = False
                        Pa = Pnl配筋許容底
                        Pb = Pnl配筋限界底
                        AG = AeC_GRID許容底版
                    Else
                        Pnl地震時断1底.Visible = True
                        Pnl地震時断2底.Visible = True
                        Pnl地震時断3底.Visible = True
                        Pa = Pnl配筋限界底
                        Pb = Pnl配筋許容底
                        AG = AeC_GRID限界終局底版
                        AGK = AeC_GRID限界使用底版
                    End If
                ElseIf WTab.SelectedTab.Name = TabPageフーチング.Name Then
                    Pn = Pnl配筋入力フーチング
                    If LB.設計手法 = 0 Then
                        Pa = Pnl配筋許容フ
                        Pb = Pnl配筋限界フ
                        AG = AeC_GRID許容フーチング
                    Else
                        ' In the non-zero method, the フーチング and 抜け出し tabs leave AG as Nothing.
                        ' Their grids are filled by Set_Grid_限界フーチング and Set_Grid_限界抜け出し, which
                        ' take no grid argument.
                        Pa = Pnl配筋限界フ
                        Pb = Pnl配筋許容フ
                        If LB.DeepBeamSw = 0 Then
                        End If
                    End If
                ElseIf WTab.SelectedTab.Name = TabPage扶壁.Name Then

                    Pn = Pnl配筋入力扶壁

                    If LB.設計手法 = 0 Then
                        Pnl地震時断A扶.Visible = False
                        Pnl地震時断B扶.Visible = False
                        Pnl地震時断C扶.Visible = False
                        Pa = Pnl配筋許容扶
                        Pb = Pnl配筋限界扶
                        AG = AeC_GRID許容扶壁
                    Else
                        Pnl地震時断A扶.Visible = True
                        Pnl地震時断B扶.Visible = True
                        Pnl地震時断C扶.Visible = True
                        Pa = Pnl配筋限界扶
                        Pb = Pnl配筋許容扶
                        AG = AeC_GRID限界終局扶壁
                        AGK = AeC_GRID限界使用扶壁
                    End If

                ElseIf WTab.SelectedTab.Name = TabPage抜け出し.Name Then


                    ' No input panel is assigned for this tab, so Pn stays Nothing here. The check
                    ' below skips moving it for this tab.
                    If LB.設計手法 = 0 Then
                        Pa = Pnl配筋許容抜
                        Pb = Pnl配筋限界抜
                        AG = AeC_GRID許容抜け出し
                    Else
                        Pa = Pnl配筋限界抜
                        Pb = Pnl配筋許容抜
                    End If

                End If

                ' Re-parenting the shared panel into the selected tab at (6, 6) lets one set of
                ' controls serve several tabs. Pn is then nested at (3, 2) inside it.
                Pa.Parent = WTab.SelectedTab
                Pa.Location = New System.Drawing.Point(6, 6)
                Pa.Visible = True
                Pb.Visible = False
                If WTab.SelectedTab.Name <> TabPage抜け出し.Name Then
                    Pn.Parent = Pa
                    Pn.Location = New System.Drawing.Point(3, 2)

                End If

                ' Loads the reinforcement data for this group before any grid is filled.
                Call Set_配筋情報(OldGNo)

                If LB.設計手法 = 0 Then
                    Call Set_Grid_許容(OldGNo, AG)
                Else

                    ' Set_Zairyou runs before the per-member routines. The kja routines are
                    ' followed by the bending, crack and shear routines for each member. The フーチング
                    ' steps run only when 形状種類 is below 2.
                    Call Set_Zairyou()      '計算定数(応力度の検討：最小鉄筋比1)
                    Call CompKja_Mae()      'kjaの計算作用角度及び主鉄筋角度に対する鉄筋アバレ係数用
                    Call CompKja_Tei()      'kjaの計算作用角度及び主鉄筋角度に対する鉄筋アバレ係数用
                    If LB.形状種類 < 2 Then
                        Call CompKja_Fuc()
                    End If
                    Call CompKja_Fhk()
                    Call CompKja_Nuk()

                    Call CompMud_Mae()      '曲げに対する安全性の照査　計算モーメント値
                    Call CompW_Mae()        'ひび割れに対する安全性の照査 計算応力度及び計算ひび割れ幅
                    Call CompVcd_Mae()      'せん断に対する安全性の照査　ACI式でのＶcd算出

                    Call CompMud_Tei()      '曲げに対する安全性の照査　計算モーメント値
                    Call CompW_Tei()        'ひび割れに対する安全性の照査 計算応力度及び計算ひび割れ幅
                    Call CompVcd_Tei()      'せん断に対する安全性の照査　ACI式でのＶcd算出

                    If LB.形状種類 < 2 Then
                        Call CompMud_Fuc()
                        Call CompW_Fuc()
                        Call CompVcd_Fuc()
                    End If

                    Call CompMud_Fhk()      '曲げに対する安全性の照査　計算モーメント値
                    Call CompW_Fhk()        'ひび割れに対する安全性の照査 計算応力度及び計算ひび割れ幅
                    Call CompVcd_Fhk()      'せん断に対する安全性の照査　ACI式でのＶcd算出
                    Call CompNud_Nuk()

                    ' Groups 0, 1, 2, 3 and 5 fill two grids through the same routine: index 0
                    ' goes to AG and index 1 to AGK. Group 4 uses the フーチング routine and group 6
                    ' the 抜け出し routine. Any other group fills no grid.
                    If OldGNo = 0 Or OldGNo = 1 Or OldGNo = 2 Or OldGNo = 3 Or OldGNo = 5 Then
                        Call Set_Grid_限界通常(OldGNo, 0, AG)

                        Call Set_Grid_限界通常(OldGNo, 1, AGK)

                    ElseIf OldGNo = 4 Then
                        Call Set_Grid_限界フーチング(0)

                    ElseIf OldGNo = 6 Then
                        Call Set_Grid_限界抜け出し()

                    End If
                End If
                ToolStripStatusLabel1.Text = "鉄筋設計を設定してください"
                ToolStripStatusLabel2.Text = ""

            Case TabPage荷重模式図1.Name, TabPage荷重模式図2.Name

                ' The second diagram tab's caption depends on both settings. For example, 設計手法 0
                ' with 検討パターン 2 gives 引き波時, and any non-zero 設計手法 gives 地震時 whatever the pattern.
                If LB.設計手法 = 0 And LB.検討パターン = 0 Then
                    TabPage荷重模式図2.Text = "荷重模式図(----)"
                ElseIf LB.設計手法 = 0 And LB.検討パターン = 2 Then
                    TabPage荷重模式図2.Text = "荷重模式図(引き波時)"
                Else
                    TabPage荷重模式図2.Text = "荷重模式図(地震時)"
                End If

                If WTab.SelectedTab.Name = TabPage荷重模式図1.Name Then
                    ' The first diagram tab sets state 0 and the second sets 1. PicMain_Paint
                    ' hands this value to GeneralDraw.
                    Now模式図状態 = 0
                Else
                    Now模式図状態 = 1
                End If

                ' A single PicMain is shared by both diagram tabs and is moved into whichever one
                ' is selected.
                PicMain.Parent = WTab.SelectedTab
                ToolStripStatusLabel1.Text = "荷重模式図が確認できます"
                ToolStripStatusLabel2.Text = ""

        End Select


    End Sub


    Private Sub PicMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicMain.Paint

        Call GeneralDraw(e.Graphics, Now模式図状態)

    End Sub

    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.Click
        ' Forces an immediate repaint, which goes through PicMain_Paint and GeneralDraw.
        PicMain.Refresh()
    End Sub

    Private Sub Btn全表示_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn全表示.Click
        ViewALL()
    End Sub
    ''' <summary>
    ''' Computes the extents, then the scale from Mk_Dan_xyminmax and Mk_Dan_scl, and repaints at
    ''' that scale.
    ''' </summary>
    Public Sub ViewALL()


        Call Mk_Dan_xyminmax()
        Call Mk_Dan_scl()

        PicMain.Refresh()

    End Sub

    Private Sub Btn拡大_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn拡大.Click

        ' Resetting first clears any pending drag and prompt before the zoom-in mode is armed.
        EditMode_Clear()


        mb_MouseEditMode = 0        '[拡大] 左クリック：拡大する領域の1点目を選択
        ' Mouse_sw 0 means waiting for the first point, and 1 means a first point has been taken.
        Mouse_sw = 0
        Disp_Message(4)             '[拡大] 左クリック１点拡大、左ドラッグ領域指定 (マウス右：拡大終了)
        ' Only zoom-in resets the cursor; zoom-out leaves it as it is.
        PicMain.Cursor = System.Windows.Forms.Cursors.Arrow


    End Sub

    Private Sub Btn縮小_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn縮小.Click

        EditMode_Clear()

        mb_MouseEditMode = 1        '[縮小] 左クリック：縮小する領域の1点目を選択
        Mouse_sw = 0
        Disp_Message(6)             '[縮小] 左クリック１点縮小、左ドラッグ領域指定 (マウス右：縮小終了)

    End Sub

    ''' <summary>
    ''' Mode -1 with Mouse_sw -1 is the idle state, and in that state PicMain_MouseDown ignores
    ''' clicks.
    ''' </summary>
    Public Sub EditMode_Clear()


        mb_MouseEditMode = -1       '拡大終了
        Mouse_sw = -1               '拡大終了

        Raber_DispSW = False
        Disp_Message(0)             '全てもどってコマンド選択待ち
        PicMain.Refresh()

    End Sub
    ''' <summary>
    ''' Maps a prompt number to the text of the first status label only. Numbers not listed, such as
    ''' 0 or 24, fall to the default prompt asking for a command.
    ''' </summary>
    Public Sub Disp_Message(ByVal MsgNo As Short)

        Select Case MsgNo
            Case 1
                ToolStripStatusLabel1.Text = "結線開始点の選択. (マウス右：選択終了)"
            Case 2
                ToolStripStatusLabel1.Text = "結線終了点の選択. (マウス右：結線開始点選択へ)"
            Case 3
                ToolStripStatusLabel1.Text = "削除線分の選択. マウス左：線分選択(同一線指定で解除) (マウス右：選択時→線削除、未選択時→線削除終了)"
            Case 4
                ToolStripStatusLabel1.Text = "[拡大] 左クリック１点拡大、左ドラッグ領域指定 (マウス右：拡大終了)"
            Case 5
                ToolStripStatusLabel1.Text = "[拡大] 領域2点目指定"
            Case 6
                ToolStripStatusLabel1.Text = "[縮小] 左クリック１点縮小、左ドラッグ領域指定 (マウス右：縮小終了)"
            Case 7
                ToolStripStatusLabel1.Text = "[縮小] 領域2点目指定"
            Case 8
                ToolStripStatusLabel1.Text = "削除点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→点削除、未選択時→点削除終了)"
            Case 9
                ToolStripStatusLabel1.Text = "移動点の選択. 左クリック→１点指定、左ドラッグ→領域指定 (マウス右：選択時→移動量指定、未選択時→点移動終了)"
            Case 10
                ToolStripStatusLabel1.Text = "移動点の選択. 領域2点目指定"
            Case 11
                ToolStripStatusLabel1.Text = "削除点の選択. 領域2点目指定"
            Case 12
                ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：編集ブロックを選択、右クリック：編集終了)"
            Case 13
                ToolStripStatusLabel1.Text = "[ブロック編集] 左クリック：ブロック編集、マウス右：ブロック選択へ戻る"
            Case 14
                ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動ブロックの選択、右クリック：移動終了)"
            Case 15
                ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動基準点を選択、右クリック：ブロック選択へ戻る"
            Case 16
                ToolStripStatusLabel1.Text = "[ブロック移動] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 17
                ToolStripStatusLabel1.Text = "[ブロック複写] 左クリックorドラッグ：複写するブロックの選択. (右クリック：選択時→複写基準点指定、未選択時→複写終了)"
            Case 18
                ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写基準点を選択、右クリック：ブロック選択へ戻る"
            Case 19
                ToolStripStatusLabel1.Text = "[ブロック複写] 左クリック：複写先を選択(Ctrlキーを押しながらクリックでグリッドに複写)、右クリック：ブロック選択へ戻る"
            Case 20
                ToolStripStatusLabel1.Text = "[ブロック削除] 左クリック：削除ブロックの選択、右クリック：削除終了"
            Case 21
                ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の位置を変更するブロックを選択. (右クリック：No位置変更終了)"
            Case 22
                ToolStripStatusLabel1.Text = "[ブロックNo移動] 左クリック：ブロックNo(A,B,C･･･)の変更位置を選択. (右クリック：ブロック選択へ戻る)"
            Case 23
                ToolStripStatusLabel1.Text = "[任意形状ブロック登録] 登録する構成点を選択. (マウス右：選択時→登録画面へ、未選択時→終了)"
            Case 25
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 26
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 27
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 28
                ToolStripStatusLabel1.Text = "[ブロック変形(対象ブロック:矩形&&任意)] 左クリックorドラッグ：移動構成点の選択.  (右クリック：選択時→移動量指定、未選択時→変形終了)"
            Case 29
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 30
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"
            Case 31
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：変形するブロックの選択.   (右クリック：変形終了)"
            Case 32
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：構成点を選択、右クリック：ブロック選択へ戻る"
            Case 33
                ToolStripStatusLabel1.Text = "[ブロック変形] 左クリック：移動先を選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：ブロック選択へ戻る"

                '検討位置追加 200番台
            Case 200
                ToolStripStatusLabel1.Text = "[検討点追加] 左クリック：検討位置を上から順に選択.  右クリック：終了"
            Case 210
                ToolStripStatusLabel1.Text = "[検討点挿入] 左クリック：挿入する検討位置を選択. 現在表示中の検討点の前に挿入します.  右クリック：終了"
            Case 220
                ToolStripStatusLabel1.Text = "[検討点移動] 左クリック：現在表示中の検討点の移動先を選択.   右クリック：終了"
            Case 240
                ToolStripStatusLabel1.Text = "[検討点：関連ブロック] 左クリックorドラッグ：現在表示中の検討点で重量を考慮するブロックを選択.   右クリック：終了"
            Case 250
                ToolStripStatusLabel1.Text = "[検討点：土圧作用点設定] 左クリック：土圧が作用する背面の構成点を上から順に選択(Ctrlキーを押しながらクリックでグリッドに移動)、右クリック：確定"
            Case 260
                ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：前趾点を選択（揚圧力が作用する範囲の港外側）  右クリック：終了"
            Case 261
                ToolStripStatusLabel1.Text = "[検討点：揚圧力作用点設定] 左クリック：後趾点を選択（揚圧力が作用する範囲の港内側）  右クリック：前趾点選択へ戻る"

                '寸法設定線 300番台
            Case 300
                ToolStripStatusLabel1.Text = "[寸法構成点：上部設定] ブロック分割図の上部に表示する寸法線の変化点を登録してください" _
                                           + ""
            Case 310
                ToolStripStatusLabel1.Text = "[寸法構成点：下部設定] ブロック分割図の下部に表示する寸法線の変化点を登録してください" _
                           + ""
            Case 320
                ToolStripStatusLabel1.Text = "[寸法構成点：海側設定] ブロック分割図の右側内に表示する寸法線の変化点を登録してください" _
                           + ""
            Case 330
                ToolStripStatusLabel1.Text = "[寸法構成点：陸側設定] ブロック分割図の右側外に表示する寸法線の変化点を登録してください" _
                           + ""
            Case 340
                ToolStripStatusLabel1.Text = "[寸法構成点：標高設定] ブロック分割図に表示する標高位置を登録してください" _
                           + ""
            Case 620
                ToolStripStatusLabel1.Text = "[土圧作用点：海側設定] 土圧作用点を登録してください" _
                           + ""
            Case 630
                ToolStripStatusLabel1.Text = "[土圧作用点：陸側設定] 土圧作用点を登録してください" _
                           + ""
            Case 640
                ToolStripStatusLabel1.Text = "[土圧作用点：海側編集] 編集する土圧作用点を選択してください" _
                           + ""
            Case 650
                ToolStripStatusLabel1.Text = "[土圧作用点：陸側編集] 編集する土圧作用点を選択してください" _
                           + ""

            Case Else
                ToolStripStatusLabel1.Text = "コマンドを選択してください"
        End Select
    End Sub
    ''' <summary>
    ''' Only zoom-in (mode 0) and zoom-out (mode 1) are acted on here. An idle Mouse_sw is re-armed
    ''' when a mode is active, and with no mode the handler jumps to the end.
    ''' </summary>
    Private Sub PicMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseDown


        If Mouse_sw < 0 Then
            If mb_MouseEditMode >= 0 Then
                Mouse_sw = 0
            Else
                GoTo ErrCode
            End If
        End If

        '拡大 0
        If mb_MouseEditMode = 0 Then

            If e.Button = MouseButtons.Left Then
                Disp_Message(5)
                ' Both the raw pixel start (Mouse_xa, Mouse_ya) and its converted form (Mouse_kxa,
                ' Mouse_kya) are kept. MouseUp measures drag distance in pixels from the raw
                ' values.
                GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)
                Mouse_xa = e.X
                Mouse_ya = e.Y


                ' Setting Raber_DispSW lets MouseMove and MouseUp act on the drag. Mouse_sw 1
                ' marks the first point as taken.
                Raber_DispSW = True
                Raber_TypeSW = 0

                Mouse_sw = 1

            ElseIf e.Button = MouseButtons.Right Then 'マウス右クリックなら終了

                ' A right click leaves zoom mode entirely and returns to the idle state.
                EditMode_Clear()
                Exit Sub

            End If

            '縮小 1
        ElseIf mb_MouseEditMode = 1 Then

            If e.Button = MouseButtons.Left Then
                Disp_Message(7)
                GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)
                Mouse_xa = e.X
                Mouse_ya = e.Y

                Raber_DispSW = True
                Raber_TypeSW = 0

                Mouse_sw = 1

            ElseIf e.Button = MouseButtons.Right Then 'マウス右クリックなら終了

                EditMode_Clear()
            End If

        End If
ErrCode:

    End Sub
    Private Sub PicMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicMain.MouseEnter
        ' Gives PicMain focus on entry so its MouseWheel handler receives wheel input.
        PicMain.Select()
    End Sub

    Private Sub PicMain_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicMain.Enter

    End Sub

    Private Sub PicMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicMain.MouseLeave

        ' Returns focus to the control stored in OldFocus when the pointer leaves, if there is
        ' one.
        If OldFocus IsNot Nothing Then
            ' 直前にフォーカスがあったコントロールを選択状態にする
            OldFocus.Select()
        End If
    End Sub

    Private Sub PicMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseMove

        Dim xx As Double, yy As Double

        Call PicMain.Select()
        Call GzToKz(e.X, e.Y, xx, yy)
        ' Coordinates show three decimals, left-padded to seven characters; for example, 12.5 is
        ' shown as " 12.500". This update happens on every move, even when no drag is active.
        ToolStripStatusLabel2.Text = "X= " + Format(xx, "0.000").PadLeft(7) + " ,Y= " + Format(yy, "0.000").PadLeft(7)


        If Raber_DispSW = False Then Exit Sub

        ' Skips the repaint when the pointer has not moved since the last stored point.
        If Mouse_xb = e.X And Mouse_yb = e.Y Then Exit Sub


        Mouse_xb = e.X
        Mouse_yb = e.Y

        PicMain.Refresh()


    End Sub

    Private Sub PicMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseUp
        Dim K As Double


        ' Modes 0, 1, 3, 4, 5, 9 and 24 continue; every other mode returns at once. Only 0 and 1
        ' change the zoom, but the others still reach the reset of Mouse_sw and Raber_DispSW
        ' below.
        If mb_MouseEditMode = 0 Or mb_MouseEditMode = 1 Or mb_MouseEditMode = 3 Or mb_MouseEditMode = 4 Then
        ElseIf mb_MouseEditMode = 5 Or mb_MouseEditMode = 9 Or mb_MouseEditMode = 24 Then

        Else

            Exit Sub
        End If

        If Raber_DispSW = False Then Exit Sub

        Mouse_xb = e.X
        Mouse_yb = e.Y

        ' K is the pixel distance of the drag. A press at (100,100) released at (101,101) gives
        ' about 1.41, which is a click zoom at the release point. Released at (140,130), it gives
        ' 50, which is an area zoom over the dragged rectangle.
        K = Sqrt((Mouse_xa - Mouse_xb) ^ 2 + (Mouse_ya - Mouse_yb) ^ 2)

        If K < 2 Then

            If mb_MouseEditMode = 0 Or mb_MouseEditMode = 1 Then

                ' A click zoom centres on the release position, overwriting the start point stored
                ' at MouseDown.
                GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)
                Set_Dan_scl(mb_MouseEditMode, Mouse_kxa, Mouse_kya)


            End If

        Else

            If mb_MouseEditMode = 0 Then


                Kakudai_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)

            ElseIf mb_MouseEditMode = 1 Then

                Shukusho_disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb)
            End If

        End If

        ' Returns to waiting for a first point without leaving the mode, so the user can zoom
        ' repeatedly until a right click.
        Mouse_sw = 0

        Raber_DispSW = False
        PicMain.Refresh()
        If mb_MouseEditMode = 0 Then
            Disp_Message(4)  '続けて行う
        ElseIf mb_MouseEditMode = 1 Then  '続けて行う

            Disp_Message(6)
        End If

    End Sub



    Private Sub PicMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicMain.MouseWheel


        ' Zooms about the pointer position. A positive Delta zooms in with code 0 and any other
        ' value zooms out with code 1, the same codes used by mb_MouseEditMode.
        GzToKz(e.X, e.Y, Mouse_kxa, Mouse_kya)

        If e.Delta > 0 Then
            '拡大
            Call Set_Dan_scl2(0, Mouse_kxa, Mouse_kya)

        Else
            '縮小
            Call Set_Dan_scl2(1, Mouse_kxa, Mouse_kya)
        End If

        ' Invalidate queues the repaint instead of painting at once as Refresh does.
        PicMain.Invalidate()

    End Sub

    Private Sub PicMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicMain.Resize

        ' A control's ClientRectangle always starts at (0, 0), so the minimums are 0 and the
        ' maximums equal the current client width and height.
        zx_min = PicMain.ClientRectangle.Left
        zx_max = PicMain.ClientRectangle.Width

        zy_min = PicMain.ClientRectangle.Top
        zy_max = PicMain.ClientRectangle.Height

    End Sub

End Class
