' Builds the hanger-bar guide image name from the form's radio buttons, sizes the custom grids to
' match the section panels, and copies reinforcement inputs between the form's controls and shared
' records. Set_配筋情報 and Get_配筋情報 mirror each other using the same member number GNo (0 to 6) and
' the same controls. Each chooses between the LB fields and the Kja–Kje arrays by LB.設計手法.
' Set_配筋情報 loads stored values into the controls, and Get_配筋情報 reads the edited controls back in
' the same layout. The three Make_Grid routines share one sizing scheme and differ in row count
' and panel choice.
Imports System.Math
Imports WLB_SI4.mdl変数
Imports WLB_SI4.mdlTypedef1
Imports WLB_SI4.mdlGenelic1
Imports WLB_SI4.Mdl共通
Imports WLB_SI4.MdlTypedef3

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "印刷イベント"
#End Region
    ''' <summary>
    ''' Returns 0 after loading the guide image into Pic吊筋, or -1 after showing a message and
    ''' leaving the picture unchanged when no bitmap matches the selection. The name is built as TR_
    ''' + wall count + bar count + hanger state + shape letter + .BMP. For example, Radio扶壁数1,
    ''' Radio4本, Radio吊筋状態0 and Radio形状種類2 give TR_240D.BMP.
    ''' </summary>
    Public Function Pic形状種類mangaSet() As Object
        Dim fn As String
        fn = "TR_"

        Dim Typ As Integer

        ' Any group with no checked button keeps its Integer default of 0. So an empty form still
        ' yields TR_130A.BMP.
        If Me.Radio扶壁数0.Checked = True Then
            Typ = 0
        ElseIf Me.Radio扶壁数1.Checked = True Then
            Typ = 1
        End If

        Dim Timg As Integer

        If Me.Radio形状種類0.Checked = True Then
            Timg = 0
        ElseIf Me.Radio形状種類1.Checked = True Then
            Timg = 1
        ElseIf Me.Radio形状種類2.Checked = True Then
            Timg = 2
        ElseIf Me.Radio形状種類3.Checked = True Then
            Timg = 3
        End If

        Dim thon As Integer

        If Me.Radio3本.Checked = True Then
            thon = 0
        ElseIf Me.Radio4本.Checked = True Then
            thon = 1
        ElseIf Me.Radio6本.Checked = True Then
            thon = 2
        End If

        Dim Tmanga As Integer

        If Me.Radio吊筋状態0.Checked = True Then
            Tmanga = 0
        ElseIf Me.Radio吊筋状態1.Checked = True Then
            Tmanga = 1
        End If

        If Typ = 0 Then
            fn = fn & "1"
        Else
            fn = fn & "2"
        End If
        If thon = 0 Then
            fn = fn & "3"
        ElseIf thon = 1 Then
            fn = fn & "4"
        ElseIf thon = 2 Then
            fn = fn & "6"
        End If
        fn = fn & Tmanga
        ' Shape index 2 maps to D and index 3 maps to C. Keep this order if images are renamed.
        If Timg = 0 Then
            fn = fn & "A"
        ElseIf Timg = 1 Then
            fn = fn & "B"
        ElseIf Timg = 2 Then
            fn = fn & "D"
        ElseIf Timg = 3 Then
            fn = fn & "C"
        End If
        fn = fn & ".BMP"

        ' Only existing files are loaded, because Image.FromFile throws on a missing path.
        If System.IO.File.Exists(mdl変数.APPPATH & "\Material\" & fn) = True Then

            Dim cImage03_HP As Image = Image.FromFile(mdl変数.APPPATH & "/Material/" & fn)
            Me.Pic吊筋.BackgroundImage = cImage03_HP
            Me.Pic吊筋.BackgroundImageLayout = ImageLayout.Center

            Pic形状種類mangaSet = 0
        Else
            MsgBox("指定された吊筋条件に該当するガイド図がないため、図は更新されませんでした")
            Pic形状種類mangaSet = -1
        End If
    End Function
    Private Sub 終了XToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了XToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Select Case Me.WindowState
            Case FormWindowState.Maximized

            Case FormWindowState.Normal

        End Select
    End Sub

    ''' <summary>
    ''' Sizes a stress grid for member GNo: 0/1 use the front-wall panels with 4, 2/3 use the
    ''' base-slab panels with 3, 4 uses the footing panels with 1, and 5 uses the buttress panels
    ''' with 3. That number is passed to Set_GridofRowCount_TxtAll. The grid must have at least one
    ''' row and one column, because the end selects cell (0,0).
    ''' </summary>
    Private Sub Make_Grid_許容通常(GNo As Integer, ByVal Grid As AEC_GRID)

        Dim 行の数 As Integer
        Dim Pan応力 As Panel
        Dim Pan許容 As Panel

        If GNo = 0 Or GNo = 1 Then
            行の数 = 4
            Pan応力 = Me.Panel許τ0前壁
            Pan許容 = Me.Panel許容値τ0前壁
        ElseIf GNo = 2 Or GNo = 3 Then
            行の数 = 3
            Pan応力 = Me.Panel許τ0底版
            Pan許容 = Me.Panel許容値τ0底版
        ElseIf GNo = 4 Then
            行の数 = 1
            Pan応力 = Me.Panel許τ0フーチング
            Pan許容 = Me.Panel許容値τ0フーチング
        ElseIf GNo = 5 Then
            行の数 = 3
            Pan応力 = Me.Panel許τ0扶壁
            Pan許容 = Me.Panel許容値τ0扶壁

        End If

        Grid.Set_GridofRowCount_TxtAll(行の数)
        ' When SW_TAU0 is 1, the grid gets one extra row (15 instead of 14) and the two τ0 panels
        ' for the member are shown. Otherwise both panels are hidden.
        If SW_TAU0 = 1 Then
            Grid.RowCount = 15
            Pan応力.Visible = True
            Pan許容.Visible = True
        Else
            Grid.RowCount = 14
            Pan応力.Visible = False
            Pan許容.Visible = False
        End If


        Grid.DefaultCellStyle.Font = New Drawing.Font("ＭＳ ゴシック", 11) 'グリッド内文字のフォント

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing '--追加--
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '--追加--
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '--追加--

        Grid.RowHeadersWidth = 45 '行ヘッダーの幅
        Grid.RowHeadersVisible = False '行ヘッダの非表示
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Dim Hight As Integer = 0
        Dim Width As Integer = 0
        Dim fnt As New Font("ＭＳ ゴシック", 11)
        '列幅設定・・合計幅
        For i As Integer = 0 To Grid.Columns.Count - 1
            If i < Grid.Columns.Count - 1 Then
                If GNo <> 4 Then
                    Grid.Columns(i).Width = Panel断面1.Width - 1
                Else
                    Grid.Columns(i).Width = Panelフーチング断面1.Width - 1
                End If

            Else
                If GNo <> 4 Then
                    Grid.Columns(i).Width = Panel断面1.Width - 2
                Else
                    Grid.Columns(i).Width = Panelフーチング断面1.Width - 2
                End If

            End If
            Width = Width + Grid.Columns(i).Width
        Next

        '行高さ設定・・合計高さ
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = Panel断面1.Height - 1
            Else
                Grid.Rows(i).Height = Panel断面1.Height - 2
            End If
            Hight = Hight + Grid.Rows(i).Height
        Next
        Grid.AEC_Img_Enb_Change = 1 'イメージセルの入力ONタイプのみ使用可能に
        Grid.AEC_CellColorCheckOn = Color.White

        ' The 3 extra pixels are added to the summed width and height, so a 176 sum gives a
        ' 179-pixel grid.
        Grid.Width = Width + 3 '全体幅
        Grid.Height = Hight + 3 '全体高さ
        Grid.StandardTab = True 'タブの動き
        ' Makes (0,0) current and then clears both the cell and row selection, so the grid opens
        ' with nothing highlighted.
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    ''' <summary>
    ''' Same sizing as Make_Grid_許容通常, but with a fixed 2 passed to Set_GridofRowCount_TxtAll and 10
    ''' rows. Column widths always come from Panel断面1, and no τ0 panels are toggled.
    ''' </summary>
    Private Sub Make_Grid_許容抜け出し(ByVal Grid As AEC_GRID)

        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.RowCount = 10
        Grid.DefaultCellStyle.Font = New Drawing.Font("ＭＳ ゴシック", 11) 'グリッド内文字のフォント

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing '--追加--
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '--追加--
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '--追加--

        Grid.RowHeadersWidth = 45 '行ヘッダーの幅
        Grid.RowHeadersVisible = False '行ヘッダの非表示
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Dim Hight As Integer = 0
        Dim Width As Integer = 0
        Dim fnt As New Font("ＭＳ ゴシック", 11)
        '列幅設定・・合計幅
        For i As Integer = 0 To Grid.Columns.Count - 1
            If i < Grid.Columns.Count - 1 Then
                Grid.Columns(i).Width = Panel断面1.Width - 1
            Else
                Grid.Columns(i).Width = Panel断面1.Width - 2
            End If
            Width = Width + Grid.Columns(i).Width
        Next

        '行高さ設定・・合計高さ
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = Panel断面1.Height - 1
            Else
                Grid.Rows(i).Height = Panel断面1.Height - 2
            End If
            Hight = Hight + Grid.Rows(i).Height
        Next
        Grid.AEC_Img_Enb_Change = 1 'イメージセルの入力ONタイプのみ使用可能に
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = Width + 3 '全体幅
        Grid.Height = Hight + 3 '全体高さ
        Grid.StandardTab = True 'タブの動き
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub

    ''' <summary>
    ''' Same layout routine with 4 passed to Set_GridofRowCount_TxtAll and 8 rows. All widths and
    ''' heights come from Panel断面1.
    ''' </summary>
    Private Sub Make_Grid_限界抜け出し(ByVal Grid As AEC_GRID)
        Grid.Set_GridofRowCount_TxtAll(4)
        Grid.RowCount = 8
        Grid.DefaultCellStyle.Font = New Drawing.Font("ＭＳ ゴシック", 11) 'グリッド内文字のフォント

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing '--追加--
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '--追加--
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter '--追加--

        Grid.RowHeadersWidth = 45 '行ヘッダーの幅
        Grid.RowHeadersVisible = False '行ヘッダの非表示
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        Dim Hight As Integer = 0
        Dim Width As Integer = 0
        Dim fnt As New Font("ＭＳ ゴシック", 11)
        '列幅設定・・合計幅
        For i As Integer = 0 To Grid.Columns.Count - 1
            If i < Grid.Columns.Count - 1 Then
                Grid.Columns(i).Width = Panel断面1.Width - 1
            Else
                Grid.Columns(i).Width = Panel断面1.Width - 2
            End If
            Width = Width + Grid.Columns(i).Width
        Next

        '行高さ設定・・合計高さ
        For i As Integer = 0 To Grid.Rows.Count - 1
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = Panel断面1.Height - 1
            Else
                Grid.Rows(i).Height = Panel断面1.Height - 2
            End If
            Hight = Hight + Grid.Rows(i).Height
        Next
        Grid.AEC_Img_Enb_Change = 1 'イメージセルの入力ONタイプのみ使用可能に
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = Width + 3 '全体幅
        Grid.Height = Hight + 3 '全体高さ
        Grid.StandardTab = True 'タブの動き
        Grid.CurrentCell = Grid(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub
    ''' <summary>
    ''' Loads stored reinforcement for member GNo into its combo boxes and text boxes. When LB.設計手法
    ''' is 0, values come from LB fields. Otherwise they come from Kja–Kje. Any GNo outside 0 to 6
    ''' changes nothing. The stored bar-type values are used directly as SelectedIndex, so they must
    ''' lie within each combo's item range or be -1.
    ''' </summary>
    Private Sub Set_配筋情報(GNo As Integer)

        ' Each array has four slots (0 to 3), enough for the four front-wall sections. cmb3, txt2
        ' and txt3 are used only for GNo 5.
        Dim cmb1(3) As ComboBox
        Dim cmb2(3) As ComboBox
        Dim cmb3(3) As ComboBox
        Dim txt1(3) As TextBox
        Dim txt2(3) As TextBox
        Dim txt3(3) As TextBox

        '部材グリッドデータ　引数に応じて変更 2019/04/17

        If GNo = 0 Or GNo = 1 Then

            cmb1(0) = Cmb種1断1前 : cmb2(0) = Cmb種2断1前 : txt1(0) = Txtピッチ断1前
            cmb1(1) = Cmb種1断2前 : cmb2(1) = Cmb種2断2前 : txt1(1) = Txtピッチ断2前
            cmb1(2) = Cmb種1断3前 : cmb2(2) = Cmb種2断3前 : txt1(2) = Txtピッチ断3前
            cmb1(3) = Cmb種1断4前 : cmb2(3) = Cmb種2断4前 : txt1(3) = Txtピッチ断4前

            For i = 0 To 3
                If LB.設計手法 = 0 Then
                    ' GNo 0 reads the main front-wall arrays and GNo 1 reads the 海側 arrays. Both
                    ' feed the same four rows of controls.
                    If GNo = 0 Then
                        cmb1(i).SelectedIndex = LB.前壁鉄筋種別(i, 0)
                        cmb2(i).SelectedIndex = LB.前壁鉄筋種別(i, 1)
                        txt1(i).Text = LB.前壁鉄筋ピッチ(i)
                    Else
                        cmb1(i).SelectedIndex = LB.前壁鉄筋種別海側(i, 0)
                        cmb2(i).SelectedIndex = LB.前壁鉄筋種別海側(i, 1)
                        txt1(i).Text = LB.前壁鉄筋ピッチ海側(i)
                    End If
                Else
                    ' Outside mode 0, GNo itself selects the Kja column, so 0 and 1 read columns 0
                    ' and 1.
                    cmb1(i).SelectedIndex = Kja.Tk1(i, GNo)
                    cmb2(i).SelectedIndex = Kja.Tk2(i, GNo)
                    txt1(i).Text = Kja.Tpt(i, GNo)
                End If
            Next
            '部材グリッドデータ　引数に応じて変更 2019/04/17
        ElseIf GNo = 2 Or GNo = 3 Then
            cmb1(0) = Cmb種1断1底 : cmb2(0) = Cmb種2断1底 : txt1(0) = Txtピッチ断1底
            cmb1(1) = Cmb種1断2底 : cmb2(1) = Cmb種2断2底 : txt1(1) = Txtピッチ断2底
            cmb1(2) = Cmb種1断3底 : cmb2(2) = Cmb種2断3底 : txt1(2) = Txtピッチ断3底

            For i = 0 To 2
                If LB.設計手法 = 0 Then

                    If GNo = 2 Then
                        cmb1(i).SelectedIndex = LB.底版鉄筋種別(i, 0)
                        cmb2(i).SelectedIndex = LB.底版鉄筋種別(i, 1)
                        txt1(i).Text = LB.底版鉄筋ピッチ(i)
                    Else
                        cmb1(i).SelectedIndex = LB.底版鉄筋種別下側(i, 0)
                        cmb2(i).SelectedIndex = LB.底版鉄筋種別下側(i, 1)
                        txt1(i).Text = LB.底版鉄筋ピッチ下側(i)
                    End If
                Else
                    ' GNo - 2 maps 2 to column 0 and 3 to column 1 of Kjb.
                    cmb1(i).SelectedIndex = Kjb.Tk1(i, GNo - 2)
                    cmb2(i).SelectedIndex = Kjb.Tk2(i, GNo - 2)
                    txt1(i).Text = Kjb.Tpt(i, GNo - 2)
                End If
            Next

        ElseIf GNo = 4 Then
            cmb1(0) = Cmb種1断1フ : cmb2(0) = Cmb種2断1フ : txt1(0) = Txtピッチ断1フ
            If LB.設計手法 = 0 Then
                cmb1(0).SelectedIndex = LB.フーチング鉄筋種別(0)
                cmb2(0).SelectedIndex = LB.フーチング鉄筋種別(1)
                txt1(0).Text = LB.フーチング鉄筋ピッチ

            Else
                cmb1(0).SelectedIndex = Kjc.Tk1
                cmb2(0).SelectedIndex = Kjc.Tk2
                txt1(0).Text = Kjc.Tpt

                ' The footing 補強筋 controls are filled only outside mode 0. In mode 0 they keep
                ' whatever they already show.
                Cmb補強筋Kin.SelectedIndex = LB.Fu補強筋.Kin
                Txt補強筋S.Text = LB.Fu補強筋.S
                Txt補強筋αs.Text = LB.Fu補強筋.αs
                Txt補強筋Hon.Text = LB.Fu補強筋.Hon

            End If

        ElseIf GNo = 5 Then
            ' Buttress sections A, B and C each have three bar types with a count for each,
            ' instead of a pitch.
            cmb1(0) = Cmb種1断A : cmb2(0) = Cmb種2断A : cmb3(0) = Cmb種3断A : txt1(0) = Txt本1断A : txt2(0) = Txt本2断A : txt3(0) = Txt本3断A
            cmb1(1) = Cmb種1断B : cmb2(1) = Cmb種2断B : cmb3(1) = Cmb種3断B : txt1(1) = Txt本1断B : txt2(1) = Txt本2断B : txt3(1) = Txt本3断B
            cmb1(2) = Cmb種1断C : cmb2(2) = Cmb種2断C : cmb3(2) = Cmb種3断C : txt1(2) = Txt本1断C : txt2(2) = Txt本2断C : txt3(2) = Txt本3断C

            For i = 0 To 2
                If LB.設計手法 = 0 Then
                    cmb1(i).SelectedIndex = LB.扶壁鉄筋種別(i, 0)
                    cmb2(i).SelectedIndex = LB.扶壁鉄筋種別(i, 1)
                    cmb3(i).SelectedIndex = LB.扶壁鉄筋種別(i, 2)
                    txt1(i).Text = LB.扶壁鉄筋本数(i, 0)
                    txt2(i).Text = LB.扶壁鉄筋本数(i, 1)
                    txt3(i).Text = LB.扶壁鉄筋本数(i, 2)
                Else
                    cmb1(i).SelectedIndex = Kjd.Tk1(i)
                    cmb2(i).SelectedIndex = Kjd.Tk2(i)
                    cmb3(i).SelectedIndex = Kjd.Tk3(i)
                    txt1(i).Text = Kjd.Tpt1(i)
                    txt2(i).Text = Kjd.Tpt2(i)
                    txt3(i).Text = Kjd.Tpt3(i)
                End If
            Next
        ElseIf GNo = 6 Then
            ' The same two rows of values go to different control sets: the 許容 set in mode 0 and
            ' the 限界 set otherwise. Only the set matching the current mode is refreshed.
            If LB.設計手法 = 0 Then
                cmb1(0) = Cmb種1前壁と扶壁許容 : cmb1(1) = Cmb種1底版と扶壁許容
                txt1(0) = Txtピッチ断1前壁と扶壁許容 : txt1(1) = Txtピッチ断1底版と扶壁許容
            Else
                cmb1(0) = Cmb種1前壁と扶壁限界 : cmb1(1) = Cmb種1底版と扶壁限界
                txt1(0) = Txtピッチ断1前壁と扶壁限界 : txt1(1) = Txtピッチ断1底版と扶壁限界
            End If

            For i = 0 To 1
                If LB.設計手法 = 0 Then
                    cmb1(i).SelectedIndex = LB.抜出鉄筋種別(i, 0)
                    txt1(i).Text = LB.抜出鉄筋ピッチ(i)
                Else
                    cmb1(i).SelectedIndex = Kje.Tk1(i)
                    txt1(i).Text = Kje.Tp1(i)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the controls for member GNo back to storage, mirroring Set_配筋情報 slot for slot.
    ''' Controls and destinations must stay paired the same way in both routines, or values will
    ''' cross between sections. A combo with no selection stores -1. Val turns blank or non-numeric
    ''' text into 0, and reads only the leading number, so "125mm" stores 125.
    ''' </summary>
    Private Sub Get_配筋情報(GNo As Integer)

        Dim cmb1(3) As ComboBox
        Dim cmb2(3) As ComboBox
        Dim cmb3(3) As ComboBox
        Dim txt1(3) As TextBox
        Dim txt2(3) As TextBox
        Dim txt3(3) As TextBox

        '部材グリッドデータ　引数に応じて変更 2019/04/17

        If GNo = 0 Or GNo = 1 Then

            cmb1(0) = Cmb種1断1前 : cmb2(0) = Cmb種2断1前 : txt1(0) = Txtピッチ断1前
            cmb1(1) = Cmb種1断2前 : cmb2(1) = Cmb種2断2前 : txt1(1) = Txtピッチ断2前
            cmb1(2) = Cmb種1断3前 : cmb2(2) = Cmb種2断3前 : txt1(2) = Txtピッチ断3前
            cmb1(3) = Cmb種1断4前 : cmb2(3) = Cmb種2断4前 : txt1(3) = Txtピッチ断4前

            For i = 0 To 3
                If LB.設計手法 = 0 Then
                    If GNo = 0 Then
                        ' GNo 0 writes the main front-wall arrays and GNo 1 writes the 海側 arrays,
                        ' as in Set_配筋情報.
                        LB.前壁鉄筋種別(i, 0) = cmb1(i).SelectedIndex
                        LB.前壁鉄筋種別(i, 1) = cmb2(i).SelectedIndex
                        LB.前壁鉄筋ピッチ(i) = Val(txt1(i).Text)
                    Else
                        LB.前壁鉄筋種別海側(i, 0) = cmb1(i).SelectedIndex
                        LB.前壁鉄筋種別海側(i, 1) = cmb2(i).SelectedIndex
                        LB.前壁鉄筋ピッチ海側(i) = Val(txt1(i).Text)
                    End If
                Else
                    ' The Kja column is GNo, matching the load path.
                    Kja.Tk1(i, GNo) = cmb1(i).SelectedIndex
                    Kja.Tk2(i, GNo) = cmb2(i).SelectedIndex
                    Kja.Tpt(i, GNo) = Val(txt1(i).Text)
                End If
            Next
            '部材グリッドデータ　引数に応じて変更 2019/04/17
        ElseIf GNo = 2 Or GNo = 3 Then

            cmb1(0) = Cmb種1断1底 : cmb2(0) = Cmb種2断1底 : txt1(0) = Txtピッチ断1底
            cmb1(1) = Cmb種1断2底 : cmb2(1) = Cmb種2断2底 : txt1(1) = Txtピッチ断2底
            cmb1(2) = Cmb種1断3底 : cmb2(2) = Cmb種2断3底 : txt1(2) = Txtピッチ断3底
            For i = 0 To 2
                If LB.設計手法 = 0 Then

                    If GNo = 2 Then
                        LB.底版鉄筋種別(i, 0) = cmb1(i).SelectedIndex
                        LB.底版鉄筋種別(i, 1) = cmb2(i).SelectedIndex
                        LB.底版鉄筋ピッチ(i) = Val(txt1(i).Text)
                    Else
                        LB.底版鉄筋種別下側(i, 0) = cmb1(i).SelectedIndex
                        LB.底版鉄筋種別下側(i, 1) = cmb2(i).SelectedIndex
                        LB.底版鉄筋ピッチ下側(i) = Val(txt1(i).Text)
                    End If
                Else
                    ' The Kjb column is GNo - 2, so 2 writes column 0 and 3 writes column 1.
                    Kjb.Tk1(i, GNo - 2) = cmb1(i).SelectedIndex
                    Kjb.Tk2(i, GNo - 2) = cmb2(i).SelectedIndex
                    Kjb.Tpt(i, GNo - 2) = Val(txt1(i).Text)
                End If
            Next

        ElseIf GNo = 4 Then
            cmb1(0) = Cmb種1断1フ : cmb2(0) = Cmb種2断1フ : txt1(0) = Txtピッチ断1フ
            If LB.設計手法 = 0 Then
                LB.フーチング鉄筋種別(0) = cmb1(0).SelectedIndex
                LB.フーチング鉄筋種別(1) = cmb2(0).SelectedIndex
                LB.フーチング鉄筋ピッチ = Val(txt1(0).Text)
            Else
                Kjc.Tk1 = cmb1(0).SelectedIndex
                Kjc.Tk2 = cmb2(0).SelectedIndex
                Kjc.Tpt = Val(txt1(0).Text)

                ' The footing 補強筋 values are saved only outside mode 0, matching Set_配筋情報.
                LB.Fu補強筋.Kin = Cmb補強筋Kin.SelectedIndex
                LB.Fu補強筋.S = Val(Txt補強筋S.Text)
                LB.Fu補強筋.αs = Val(Txt補強筋αs.Text)
                LB.Fu補強筋.Hon = Val(Txt補強筋Hon.Text)

                ' Aw is derived from the Kin and Hon values just stored, so it must come after
                ' those assignments. It is 公称断面積 for the selected bar times the count times 100.
                ' For example, an area of 1.5 with Hon 2 gives 300. A Kin of -1 from an empty
                ' combo would index 公称断面積 at -1.
                LB.Fu補強筋.Aw = MdlTypedef1.公称断面積(LB.Fu補強筋.Kin) * LB.Fu補強筋.Hon * 100
            End If

        ElseIf GNo = 5 Then

            cmb1(0) = Cmb種1断A : cmb2(0) = Cmb種2断A : cmb3(0) = Cmb種3断A : txt1(0) = Txt本1断A : txt2(0) = Txt本2断A : txt3(0) = Txt本3断A
            cmb1(1) = Cmb種1断B : cmb2(1) = Cmb種2断B : cmb3(1) = Cmb種3断B : txt1(1) = Txt本1断B : txt2(1) = Txt本2断B : txt3(1) = Txt本3断B
            cmb1(2) = Cmb種1断C : cmb2(2) = Cmb種2断C : cmb3(2) = Cmb種3断C : txt1(2) = Txt本1断C : txt2(2) = Txt本2断C : txt3(2) = Txt本3断C

            For i = 0 To 2
                If LB.設計手法 = 0 Then
                    ' Slot j of 扶壁鉄筋種別 pairs with slot j of 扶壁鉄筋本数 for the same bar group in each
                    ' section.
                    LB.扶壁鉄筋種別(i, 0) = cmb1(i).SelectedIndex
                    LB.扶壁鉄筋種別(i, 1) = cmb2(i).SelectedIndex
                    LB.扶壁鉄筋種別(i, 2) = cmb3(i).SelectedIndex
                    LB.扶壁鉄筋本数(i, 0) = Val(txt1(i).Text)
                    LB.扶壁鉄筋本数(i, 1) = Val(txt2(i).Text)
                    LB.扶壁鉄筋本数(i, 2) = Val(txt3(i).Text)
                Else
                    Kjd.Tk1(i) = cmb1(i).SelectedIndex
                    Kjd.Tk2(i) = cmb2(i).SelectedIndex
                    Kjd.Tk3(i) = cmb3(i).SelectedIndex
                    Kjd.Tpt1(i) = Val(txt1(i).Text)
                    Kjd.Tpt2(i) = Val(txt2(i).Text)
                    Kjd.Tpt3(i) = Val(txt3(i).Text)
                End If
            Next
        ElseIf GNo = 6 Then
            ' Chooses the control set in the same way as Set_配筋情報, so only the set matching the
            ' current mode is read back.
            If LB.設計手法 = 0 Then
                cmb1(0) = Cmb種1前壁と扶壁許容 : cmb1(1) = Cmb種1底版と扶壁許容
                txt1(0) = Txtピッチ断1前壁と扶壁許容 : txt1(1) = Txtピッチ断1底版と扶壁許容
            Else
                cmb1(0) = Cmb種1前壁と扶壁限界 : cmb1(1) = Cmb種1底版と扶壁限界
                txt1(0) = Txtピッチ断1前壁と扶壁限界 : txt1(1) = Txtピッチ断1底版と扶壁限界
            End If

            For i = 0 To 1
                If LB.設計手法 = 0 Then
                    LB.抜出鉄筋種別(i, 0) = cmb1(i).SelectedIndex
                    LB.抜出鉄筋ピッチ(i) = Val(txt1(i).Text)
                Else
                    Kje.Tk1(i) = cmb1(i).SelectedIndex
                    Kje.Tp1(i) = Val(txt1(i).Text)
                End If
            Next

        End If
    End Sub

End Class
