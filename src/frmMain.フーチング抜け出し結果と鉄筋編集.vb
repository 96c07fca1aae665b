' Shows the limit-state results for the footing and the pull-out check in AEC_GRID tables, sets
' the size of those grids, and handles rebar edits for the front wall, bottom slab, footing and
' buttress. Each edit handler turns the sending control's name into section and bar indices. It
' stores the value in LB when LB.設計手法 is 0, or otherwise in Kja, Kjb, Kjc or Kjd, and exits early
' when the value is unchanged. After a change it either calls Set_Grid_許容 for that member, or runs
' the member's CompMud, CompW and CompVcd in that order and then refills the result grids. OldGNo,
' the member currently shown, decides which handler acts and which arrays it writes. The Set_Grid
' procedures write fixed row and column positions, so they depend on the layout of the grid they
' fill.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------
    '   限界状態設計法用フーチング　
    '   Flg=0:全ｸﾘｱなし
    '       =1:全ｸﾘｱ
    '----------------------------------------------------------
    Private Sub Set_Grid_限界フーチング(Optional ByVal ClrFlg As Integer = 0)

        ' Aecg is reused for each of the four footing grids in turn. With ClrFlg 0 the cells are
        ' filled from Kjc, with switches and factors taken from LB; any other ClrFlg blanks them
        ' instead.
        Dim Aecg As AEC_GRID

        '--[ﾌｰﾁﾝｸﾞ]--
        Aecg = Me.AeC_GRID限界終局フーチング
        With Aecg
            ' Columns 0 and 1 show two cases side by side, each read from index i of the Kjc
            ' arrays. Only row 4 is coloured: blue when Kjc.Jd(i) is "OK", and red for any other
            ' text, including an empty one.
            For i = 0 To 1
                If ClrFlg = 0 Then
                    ' Format always shows at least one integer digit and rounds to the fixed
                    ' number of decimals, so 12.3456 shows as 12.346 here, and 0.5 shows as 0.5 in
                    ' row 1.
                    .Rows(0).Cells(i).Value = Format(Kjc.Me_(i), "#0.000")
                    .Rows(1).Cells(i).Value = Format(Kjc.dB(i), "#0.0")
                    .Rows(2).Cells(i).Value = Format(Kjc.Tas(i), "#0.00")
                    .Rows(3).Cells(i).Value = Format(Kjc.Mud(i), "#0.000")
                    .Rows(4).Cells(i).Value = Format(Kjc.MdMud(i), "#0.000")
                    If Kjc.Jd(i) = "OK" Then
                        .Rows(4).Cells(i).Style.ForeColor = Color.Blue
                    Else
                        .Rows(4).Cells(i).Style.ForeColor = Color.Red
                    End If
                Else
                    For j = 0 To 4
                        .Rows(j).Cells(i).Value = ""
                    Next
                End If
            Next
        End With

        'フーチング設計用断面力図表示
        Aecg = Me.AeC_GRID限界使用フーチング
        ' The serviceability grid uses only column 0, which is index 0 of each Kjc array.
        If ClrFlg = 0 Then
            With Aecg
                .Rows(0).Cells(0).Value = Format(Kjc.Ms(0), "#0.000")
                .Rows(1).Cells(0).Value = Format(Kjc.Se(0), "#0.000")
                ' wm and Ww are given six decimals, so a value such as 0.000123 still shows its
                ' digits instead of 0.000.
                .Rows(2).Cells(0).Value = Format(Kjc.wm(0), "#0.000000")
                .Rows(3).Cells(0).Value = Format(Kjc.Ww(0), "#0.000000")
                If Kjc.Js(0) = "OK" Then
                    .Rows(3).Cells(0).Style.ForeColor = Color.Blue
                Else
                    .Rows(3).Cells(0).Style.ForeColor = Color.Red
                End If
                ' Row 4 is written only when LB.K2007Sw is 1; otherwise it keeps what it held
                ' before. Kjc.SC_HS(0) goes in without Format, and its colour depends on whether
                ' Kjc.SC_HV(0) is below 1.0 rather than on a text verdict.
                If LB.K2007Sw = 1 Then
                    .Rows(4).Cells(0).Value = Kjc.SC_HS(0)
                    If Kjc.SC_HV(0) < 1.0# Then
                        .Rows(4).Cells(0).Style.ForeColor = Color.Blue
                    Else
                        .Rows(4).Cells(0).Style.ForeColor = Color.Red
                    End If
                End If
            End With
        Else
            With Aecg
                For i = 0 To 4
                    .Rows(i).Cells(0).Value = ""
                Next
            End With
        End If

        '--[ﾌｰﾁﾝｸﾞ]--
        Aecg = Me.AeC_GRID限界終局せん断フーチング
        If ClrFlg = 0 Then
            With Aecg
                For i = 0 To 1                                      '前後面

                    .Rows(0).Cells(i).Value = Format(Kjc.SA(i), "#0.000")
                    ' Row 1 is chosen as follows. With LB.DeepBeamSw 0 and Aw below 0.0001 (for
                    ' example Hon 0, which makes Aw 0), it shows Vcd. With DeepBeamSw 0 and Aw at
                    ' or above 0.0001, it shows Vyd. With any other DeepBeamSw, it shows the Vcd
                    ' value under the Vdd heading. The labels depend on LB only, so both faces set
                    ' the same text.
                    If LB.DeepBeamSw = 0 Then                       '通常柱の場合
                        If LB.Fu補強筋.Aw < 0.0001 Then 'せん断補強なし（せん断補強部以外）
                            Me.LblVcdVydVdd.Text = "Vcd(kN)"
                            Me.LblBtn1.Text = "判定              γi・Vd/Vcd≦1.0"
                            .Rows(1).Cells(i).Value = Format(Kjc.Vcd(i, 0), "#0.000")
                        Else
                            Me.LblVcdVydVdd.Text = "Vyd(kN)"
                            Me.LblBtn1.Text = "判定              γi・Vd/Vyd≦1.0"
                            .Rows(1).Cells(i).Value = Format(Kjc.Vyd(i, 0), "#0.000")
                        End If
                    Else
                        Me.LblVcdVydVdd.Text = "Vdd(kN)"
                        Me.LblBtn1.Text = "判定              γi・Vd/Vdd≦1.0"
                        .Rows(1).Cells(i).Value = Format(Kjc.Vcd(i, 0), "#0.000")
                    End If
                    ' Row 2 holds LB.GiA(0, i), and row 3 holds the ratio that the label describes
                    ' as γi·Vd over the row-1 capacity.
                    .Rows(2).Cells(i).Value = Format(LB.GiA(0, i), "#0.00")
                    .Rows(3).Cells(i).Value = Format(Kjc.VdVcd(i, 0), "#0.000")

                    ' This verdict has three outcomes: "OK" is blue, "OUT" is red, and any other
                    ' text, including an empty one, is black.
                    If Kjc.JAS(i, 0) = "OK" Then
                        .Rows(3).Cells(i).Style.ForeColor = Color.Blue
                    ElseIf Kjc.JAS(i, 0) = "OUT" Then
                        .Rows(3).Cells(i).Style.ForeColor = Color.Red
                    Else
                        .Rows(3).Cells(i).Style.ForeColor = Color.Black
                    End If

                Next i
            End With
        Else
            With Aecg
                For i = 0 To 1
                    For j = 0 To 7
                        .Rows(j).Cells(i).Value = ""
                    Next
                Next
            End With
        End If

        Aecg = Me.AeC_GRID限界使用せん断フーチング
        If ClrFlg = 0 Then

            With Aecg
                .Rows(0).Cells(0).Value = Format(Kjc.SB(0), "#0.000")
                ' This grid reads the (0, 1) entries of Vcd, VdVcd and JAS, while the ultimate
                ' grid above read the (i, 0) entries.
                If LB.DeepBeamSw = 0 Then
                    .Rows(1).Cells(0).Value = Format(Kjc.Vcd(0, 1), "#0.000")
                    ' Row 2 is 70 percent of row 1, so Vcd(0, 1) of 250 shows 250.000 in row 1 and
                    ' 175.000 in row 2.
                    .Rows(2).Cells(0).Value = Format(Kjc.Vcd(0, 1) * 0.7, "#0.000")
                    .Rows(3).Cells(0).Value = Format(LB.GiA(1, 0), "#0.00")
                    .Rows(4).Cells(0).Value = Format(Kjc.VdVcd(0, 1), "#0.000")

                    If Kjc.JAS(0, 1) = "OK" Then
                        .Rows(4).Cells(0).Style.ForeColor = Color.Blue
                    Else
                        .Rows(4).Cells(0).Style.ForeColor = Color.Red
                    End If
                Else
                    ' When DeepBeamSw is not 0, rows 1 to 4 show "---" and row 0 still shows
                    ' SB(0). Row 4 is reset to black so that an earlier red or blue does not stay.
                    .Rows(1).Cells(0).Value = "---"
                    .Rows(2).Cells(0).Value = "---"
                    .Rows(3).Cells(0).Value = "---"
                    .Rows(4).Cells(0).Value = "---"
                    .Rows(4).Cells(0).Style.ForeColor = Color.Black
                End If

            End With
        Else
            With Aecg
                For i = 0 To 8
                    .Rows(i).Cells(0).Value = ""
                Next
            End With
        End If

    End Sub
    '----------------------------------------------------------
    '   限界状態設計法用杭応力検討結果表示
    '----------------------------------------------------------
    Private Sub Set_Grid_限界抜け出し()
        ' Kgt has indices 0 to 2, but only 0 and 1 are used, one for each k.
        Dim Kgt(2) As Double

        ' With LB.SwGb 0, both k columns use GbA(0, 0). Otherwise k 0 uses GbA(0, 0) and k 1 uses
        ' GbA(0, 1).
        If LB.SwGb = 0 Then
            Kgt(0) = LB.GbA(0, 0)
            Kgt(1) = LB.GbA(0, 0)
        Else
            Kgt(0) = LB.GbA(0, 0)
            Kgt(1) = LB.GbA(0, 1)
        End If

        With Me.AeC_GRID限界抜け出し

            ' The four columns are placed at j * 2 + k, so j 0 fills columns 0 and 1 and j 1 fills
            ' columns 2 and 3; for example, j 1 and k 0 land in column 2. Rows 4 and 6 depend only
            ' on k, so columns 0 and 2 show the same values there, and so do columns 1 and 3.
            For j = 0 To 1
                For k = 0 To 1
                    .Rows(0).Cells(j * 2 + k).Value = Format(Kje.PA(j, k), "#0.000")
                    .Rows(1).Cells(j * 2 + k).Value = Format(Kje.bb(j, k), "#0.000")
                    .Rows(2).Cells(j * 2 + k).Value = Format(Kje.TA(j, k), "#0.000")
                    .Rows(3).Cells(j * 2 + k).Value = Format(Kje.Tas(j, k), "#0.00")
                    .Rows(4).Cells(j * 2 + k).Value = Format(Kgt(k), "#0.00")
                    .Rows(5).Cells(j * 2 + k).Value = Format(Kje.Nud(j, k), "#0.000")
                    .Rows(6).Cells(j * 2 + k).Value = Format(LB.GiA(0, k), "#0.00")
                    .Rows(7).Cells(j * 2 + k).Value = Format(Kje.NdNud(j, k), "#0.000")
                    ' Row 7 is blue only when Kje.Jd(j, k) is "OK", and red for anything else.
                    If Kje.Jd(j, k) = "OK" Then
                        .Rows(7).Cells(j * 2 + k).Style.ForeColor = Color.Blue
                    Else
                        .Rows(7).Cells(j * 2 + k).Style.ForeColor = Color.Red
                    End If

                Next k
            Next j

        End With



    End Sub

    ''----------------------------------------------------------
    ''新設計法グリッドサイズ
    ''----------------------------------------------------------
    Private Sub Make_Grid_限界フーチング(ByVal Syu As Integer, ByVal Grid As AEC_GRID)

        Dim GridWidth As Integer = 0
        Dim GridHeight As Integer = 0

        ' Syu selects the argument passed to Set_GridofRowCount_TxtAll and the row count. Syu 0
        ' gives 2 and 5 rows, Syu 1 gives 1 and 5, Syu 2 gives 2 and 4, and any other value gives
        ' 1 and 5.
        If Syu = 0 Then                     '前面せん断,フーチング応力
            Grid.Set_GridofRowCount_TxtAll(2)
            Grid.RowCount = 5
        ElseIf Syu = 1 Then                 '後面せん断,フーチング応力
            Grid.Set_GridofRowCount_TxtAll(1)
            Grid.RowCount = 5
        ElseIf Syu = 2 Then                 '前面限界終局,限界使用前,本体応力計算
            Grid.Set_GridofRowCount_TxtAll(2)
            Grid.RowCount = 4
        Else                                '後面使用限界,本体応力計算
            Grid.Set_GridofRowCount_TxtAll(1)
            Grid.RowCount = 5
        End If

        '----ﾌｫﾝﾄ
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
        '----ﾍｯﾀﾞｰの高さを変えられなくする
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' Both header kinds are hidden, so their sizes add nothing to the grid size summed below.
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 12
        Grid.ColumnHeadersVisible = False

        '---幅(1)
        For i = 0 To Grid.Columns.Count - 1
            ' Each column width follows Panel断面1.Width: one pixel less, or two less for column 3
            ' and the last column. With a panel width of 100 and two columns, column 0 gets 99 and
            ' the last column gets 98, a total of 197.
            If i = 3 Or i = Grid.Columns.Count - 1 Then
                Grid.Columns(i).Width = Panel断面1.Width - 2
            Else
                Grid.Columns(i).Width = Panel断面1.Width - 1

            End If
            GridWidth = GridWidth + Grid.Columns(i).Width
        Next
        '---高さ
        For i = 0 To Grid.Rows.Count - 1
            ' Row heights follow Panel断面1.Height in the same way: one less for each row, and two
            ' less for the last row.
            If i < Grid.Rows.Count - 1 Then
                Grid.Rows(i).Height = Panel断面1.Height - 1
            Else
                Grid.Rows(i).Height = Panel断面1.Height - 2
            End If

            GridHeight = GridHeight + Grid.Rows(i).Height
        Next

        Grid.AEC_Img_Enb_Change = 1         'ｾﾙの結合
        Grid.AEC_CellColorCheckOn = Color.White

        ' Three pixels are added to each summed size, so the example total of 197 gives a grid 200
        ' wide.
        Grid.Width = GridWidth + 3
        Grid.Height = GridHeight + 3


        ' With StandardTab True, Tab moves focus to the next control instead of the next cell.
        Grid.StandardTab = True

        ' Setting CurrentCell needs at least one row and one column. The cell and its row are then
        ' deselected so the grid shows no highlight.
        Grid.CurrentCell = Grid.Item(0, 0)
        Grid.CurrentCell.Selected = False
        Grid.CurrentRow.Selected = False
    End Sub   '新設計法用




    Private Sub 前壁鉄筋編集_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtピッチ断1前.LostFocus, Txtピッチ断2前.LostFocus, Txtピッチ断3前.LostFocus, Txtピッチ断4前.LostFocus, Cmb種1断1前.SelectedIndexChanged, Cmb種1断2前.SelectedIndexChanged, Cmb種1断3前.SelectedIndexChanged, Cmb種1断4前.SelectedIndexChanged, Cmb種2断1前.SelectedIndexChanged, Cmb種2断2前.SelectedIndexChanged, Cmb種2断3前.SelectedIndexChanged, Cmb種2断4前.SelectedIndexChanged

        ' With OldGNo -1 the handler returns at once, so events raised before a member is chosen
        ' change no data.
        If OldGNo = -1 Then Exit Sub
        Dim TypeFg As Integer '=0:鉄筋ピッチ     =1:添え筋種別
        Dim i As Integer, ii As Integer, iii As Integer

        Dim Dat1 As Double = -1                  '鉄筋ピッチ
        Dim Dat2 As Integer = -1                 '添え筋种别

        ' sender is late bound, so name, text and SelectedIndex are looked up at run time. The
        ' four pitch boxes set TypeFg 0 and the section iii from 0 to 3; ii stays 0 and is not
        ' used for pitch.
        If sender.name = Txtピッチ断1前.Name _
        Or sender.name = Txtピッチ断2前.Name _
        Or sender.name = Txtピッチ断3前.Name _
        Or sender.name = Txtピッチ断4前.Name Then
            TypeFg = 0
            ' Val reads only the leading number, so "150mm" gives 150 and text with no leading
            ' number gives 0, before the value goes to Marume.funMarume.
            Dat1 = Marume.funMarume(Val(sender.text), 1, 0)

            If sender.name = Txtピッチ断1前.Name Then
                iii = 0
            ElseIf sender.name = Txtピッチ断2前.Name Then
                iii = 1
            ElseIf sender.name = Txtピッチ断3前.Name Then
                iii = 2
            ElseIf sender.name = Txtピッチ断4前.Name Then
                iii = 3
            End If
        Else
            ' Every other sender is one of the eight combos. The digit after 種 sets ii (種1 gives
            ' 0, 種2 gives 1), and the digit after 断 sets iii.
            TypeFg = 1
            Dat2 = sender.SelectedIndex
            If sender.name = Cmb種1断1前.Name Then
                iii = 0
                ii = 0
            ElseIf sender.name = Cmb種2断1前.Name Then
                iii = 0
                ii = 1
            ElseIf sender.name = Cmb種1断2前.Name Then
                iii = 1
                ii = 0
            ElseIf sender.name = Cmb種2断2前.Name Then
                iii = 1
                ii = 1
            ElseIf sender.name = Cmb種1断3前.Name Then
                iii = 2
                ii = 0
            ElseIf sender.name = Cmb種2断3前.Name Then
                iii = 2
                ii = 1
            ElseIf sender.name = Cmb種1断4前.Name Then
                iii = 3
                ii = 0
            ElseIf sender.name = Cmb種2断4前.Name Then
                iii = 3
                ii = 1
            End If
        End If

        ' In allowable-stress mode, OldGNo 0 writes the plain LB arrays and any other OldGNo
        ' writes the 海側 arrays. An unchanged value exits before storing, so a LostFocus without an
        ' edit neither stores nor refreshes.
        If LB.設計手法 = 0 Then
            If OldGNo = 0 Then
                If TypeFg = 1 Then
                    If LB.前壁鉄筋種別(iii, ii) = Dat2 Then Exit Sub
                    LB.前壁鉄筋種別(iii, ii) = Dat2
                Else
                    If LB.前壁鉄筋ピッチ(iii) = Dat1 Then Exit Sub
                    LB.前壁鉄筋ピッチ(iii) = Dat1
                End If
            Else
                If TypeFg = 1 Then
                    If LB.前壁鉄筋種別海側(iii, ii) = Dat2 Then Exit Sub
                    LB.前壁鉄筋種別海側(iii, ii) = Dat2
                Else
                    If LB.前壁鉄筋ピッチ海側(iii) = Dat1 Then Exit Sub
                    LB.前壁鉄筋ピッチ海側(iii) = Dat1
                End If
            End If

            Set_Grid_許容(OldGNo, AeC_GRID許容前壁)


        Else
            ' Limit-state values go to Kja with OldGNo as the second index: 種1 combos write Tk1,
            ' 種2 combos write Tk2, and pitch boxes write Tpt.
            If TypeFg = 1 Then
                If ii = 0 Then
                    If Kja.Tk1(iii, OldGNo) = Dat2 Then Exit Sub
                    Kja.Tk1(iii, OldGNo) = Dat2
                Else
                    If Kja.Tk2(iii, OldGNo) = Dat2 Then Exit Sub
                    Kja.Tk2(iii, OldGNo) = Dat2
                End If
            Else
                If Kja.Tpt(iii, OldGNo) = Dat1 Then Exit Sub
                Kja.Tpt(iii, OldGNo) = Dat1
            End If

            ' The three front-wall computations run before the two result grids are refilled, and
            ' only when a value actually changed.
            CompMud_Mae()
            CompW_Mae()
            CompVcd_Mae()

            Set_Grid_限界通常(OldGNo, 0, AeC_GRID限界終局前壁)
            Set_Grid_限界通常(OldGNo, 1, AeC_GRID限界使用前壁)
        End If
  
    End Sub

    Private Sub 底版鉄筋編集_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtピッチ断1底.LostFocus, Txtピッチ断2底.LostFocus, Txtピッチ断3底.LostFocus, Cmb種1断1底.SelectedIndexChanged, Cmb種1断2底.SelectedIndexChanged, Cmb種1断3底.SelectedIndexChanged, Cmb種2断1底.SelectedIndexChanged, Cmb種2断2底.SelectedIndexChanged, Cmb種2断3底.SelectedIndexChanged

        If OldGNo = -1 Then Exit Sub
        Dim TypeFg As Integer
        Dim i As Integer, ii As Integer, iii As Integer, kk As Integer
        Dim Dat1 As Double = -1                  '鉄筋ピッチ
        Dim Dat2 As Integer = -1                 '添え筋种别

        ' kk is Kjb's second index: OldGNo 2 gives 0 and any other value gives 1. In the allowable
        ' branch, OldGNo 2 likewise selects the plain arrays and any other value the 下側 arrays.
        If OldGNo = 2 Then kk = 0 Else kk = 1


        ' Three pitch boxes and six combos cover sections 0 to 2, using the same name-to-index
        ' rules as the front wall.
        If sender.name = Txtピッチ断1底.Name _
        Or sender.name = Txtピッチ断2底.Name Or sender.name = Txtピッチ断3底.Name Then
            TypeFg = 0
            Dat1 = Marume.funMarume(Val(sender.text), 1, 0)

            If sender.name = Txtピッチ断1底.Name Then
                iii = 0
            ElseIf sender.name = Txtピッチ断2底.Name Then
                iii = 1
            ElseIf sender.name = Txtピッチ断3底.Name Then
                iii = 2
            End If

        Else
            TypeFg = 1
            Dat2 = sender.SelectedIndex

            If sender.name = Cmb種1断1底.Name Then
                iii = 0
                ii = 0
            ElseIf sender.name = Cmb種2断1底.Name Then
                iii = 0
                ii = 1
            ElseIf sender.name = Cmb種1断2底.Name Then
                iii = 1
                ii = 0
            ElseIf sender.name = Cmb種2断2底.Name Then
                iii = 1
                ii = 1
            ElseIf sender.name = Cmb種1断3底.Name Then
                iii = 2
                ii = 0
            ElseIf sender.name = Cmb種2断3底.Name Then
                iii = 2
                ii = 1
            End If
        End If

        If LB.設計手法 = 0 Then
            If OldGNo = 2 Then
                If TypeFg = 1 Then
                    If LB.底版鉄筋種別(iii, ii) = Dat2 Then Exit Sub
                    LB.底版鉄筋種別(iii, ii) = Dat2
                Else
                    If LB.底版鉄筋ピッチ(iii) = Dat1 Then Exit Sub
                    LB.底版鉄筋ピッチ(iii) = Dat1
                End If
            Else
                If TypeFg = 1 Then
                    If LB.底版鉄筋種別下側(iii, ii) = Dat2 Then Exit Sub
                    LB.底版鉄筋種別下側(iii, ii) = Dat2
                Else
                    If LB.底版鉄筋ピッチ下側(iii) = Dat1 Then Exit Sub
                    LB.底版鉄筋ピッチ下側(iii) = Dat1
                End If
            End If

            Set_Grid_許容(OldGNo, AeC_GRID許容底版)

        Else
            ' Limit-state edits are stored in Kjb at (iii, kk). After that the slab computations
            ' run and both slab result grids are refilled.
            If TypeFg = 1 Then
                If ii = 0 Then
                    If Kjb.Tk1(iii, kk) = Dat2 Then Exit Sub
                    Kjb.Tk1(iii, kk) = Dat2
                Else
                    If Kjb.Tk2(iii, kk) = Dat2 Then Exit Sub
                    Kjb.Tk2(iii, kk) = Dat2
                End If
            Else
                If Kjb.Tpt(iii, kk) = Dat1 Then Exit Sub
                Kjb.Tpt(iii, kk) = Dat1
            End If

            CompMud_Tei()
            CompW_Tei()
            CompVcd_Tei()

            Set_Grid_限界通常(OldGNo, 0, AeC_GRID限界終局底版)
            Set_Grid_限界通常(OldGNo, 1, AeC_GRID限界使用底版)

        End If


    End Sub

    ' フーチング（GNo 4）の鉄筋とせん断補強筋。許容応力度法は LB、限界状態設計法は Kjc に入れ、照査表を詰め直す
    Private Sub フーチング鉄筋編集_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtピッチ断1フ.LostFocus, Cmb種1断1フ.SelectedIndexChanged, Cmb種2断1フ.SelectedIndexChanged, Cmb補強筋Kin.SelectedIndexChanged, Txt補強筋S.LostFocus, Txt補強筋αs.LostFocus, Txt補強筋Hon.LostFocus

        ' Only OldGNo 4 is handled here.
        If OldGNo <> 4 Then Exit Sub
        Dim Dat As Double

        ' The four shear reinforcement inputs go to LB.Fu補強筋 whatever the design method. Only the
        ' pitch and the two bar types are split between LB and Kjc.
        If sender.name = Cmb補強筋Kin.Name Then
            ' せん断補強筋は Get_配筋情報 と同じく LB.Fu補強筋 に Val のまま入れる
            Dat = sender.SelectedIndex
            If LB.Fu補強筋.Kin = Dat Then Exit Sub
            LB.Fu補強筋.Kin = Dat
        ElseIf sender.name = Txt補強筋S.Name Then
            ' S, αs and Hon are stored through Val alone, while the pitch also passes through
            ' Marume.funMarume.
            Dat = Val(sender.text)
            If LB.Fu補強筋.S = Dat Then Exit Sub
            LB.Fu補強筋.S = Dat
        ElseIf sender.name = Txt補強筋αs.Name Then
            Dat = Val(sender.text)
            If LB.Fu補強筋.αs = Dat Then Exit Sub
            LB.Fu補強筋.αs = Dat
        ElseIf sender.name = Txt補強筋Hon.Name Then
            Dat = Val(sender.text)
            If LB.Fu補強筋.Hon = Dat Then Exit Sub
            LB.Fu補強筋.Hon = Dat
        ElseIf sender.name = Txtピッチ断1フ.Name Then
            Dat = Marume.funMarume(Val(sender.text), 1, 0)
            If LB.設計手法 = 0 Then
                If LB.フーチング鉄筋ピッチ = Dat Then Exit Sub
                LB.フーチング鉄筋ピッチ = Dat
            Else
                If Kjc.Tpt = Dat Then Exit Sub
                Kjc.Tpt = Dat
            End If
        Else
            ' The remaining senders are Cmb種1断1フ and Cmb種2断1フ: 種1 writes index 0 or Tk1, and 種2
            ' writes index 1 or Tk2.
            Dat = sender.SelectedIndex
            If LB.設計手法 = 0 Then
                If sender.name = Cmb種1断1フ.Name Then
                    If LB.フーチング鉄筋種別(0) = Dat Then Exit Sub
                    LB.フーチング鉄筋種別(0) = Dat
                Else
                    If LB.フーチング鉄筋種別(1) = Dat Then Exit Sub
                    LB.フーチング鉄筋種別(1) = Dat
                End If
            ElseIf sender.name = Cmb種1断1フ.Name Then
                If Kjc.Tk1 = Dat Then Exit Sub
                Kjc.Tk1 = Dat
            Else
                If Kjc.Tk2 = Dat Then Exit Sub
                Kjc.Tk2 = Dat
            End If
        End If
        ' Aw は Get_配筋情報 と同じく種別と本数から求め直す
        LB.Fu補強筋.Aw = MdlTypedef1.公称断面積(LB.Fu補強筋.Kin) * LB.Fu補強筋.Hon * 100

        ' Aw is recomputed after every edit, including pitch and bar type edits. In the
        ' limit-state branch, Set_Grid_限界フーチング compares it with 0.0001 to choose between Vcd and
        ' Vyd, so Hon 0 makes Aw 0 and shows Vcd. It runs last and reads Kjc, so it shows whatever
        ' the three computations leave there.
        If LB.設計手法 = 0 Then
            Set_Grid_許容(4, AeC_GRID許容フーチング)
        Else
            CompMud_Fuc()
            CompW_Fuc()
            CompVcd_Fuc()
            Set_Grid_限界フーチング(0)
        End If
    End Sub

    ' 扶壁（GNo 5）の鉄筋。名前の 5 文字目が種・本の番号、末尾が断面（Cmb種2断B → 種2・断B）
    Private Sub 扶壁鉄筋編集_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt本1断A.LostFocus, Txt本1断B.LostFocus, Txt本1断C.LostFocus, Txt本2断A.LostFocus, Txt本2断B.LostFocus, Txt本2断C.LostFocus, Txt本3断A.LostFocus, Txt本3断B.LostFocus, Txt本3断C.LostFocus, Cmb種1断A.SelectedIndexChanged, Cmb種1断B.SelectedIndexChanged, Cmb種1断C.SelectedIndexChanged, Cmb種2断A.SelectedIndexChanged, Cmb種2断B.SelectedIndexChanged, Cmb種2断C.SelectedIndexChanged, Cmb種3断A.SelectedIndexChanged, Cmb種3断B.SelectedIndexChanged, Cmb種3断C.SelectedIndexChanged

        ' Only OldGNo 5 is handled here.
        If OldGNo <> 5 Then Exit Sub
        ' iii comes from the last character of the name (A gives 0, B gives 1, C gives 2), and ii
        ' from the fifth character. For Txt本3断C the fifth character is 3, which gives ii 2, and C
        ' gives iii 2.
        Dim iii As Integer = InStr("ABC", VB.Right(sender.name, 1)) - 1
        Dim ii As Integer = Val(Mid(sender.name, 5, 1)) - 1
        ' Dat is an Integer, so the Double from funMarume is converted when assigned, using round
        ' half to even.
        Dim Dat As Integer
        Dim Kj() As Integer

        ' Kj は Kjd の該当する配列そのもの（参照）なので、Kj に入れると Kjd に入る
        If TypeOf sender Is TextBox Then
            Dat = Marume.funMarume(Val(sender.text), 1, 0)
            ' Choose picks by ii + 1, so ii 0 to 2 selects Tpt1, Tpt2 or Tpt3, and for the combos
            ' Tk1, Tk2 or Tk3.
            Kj = Choose(ii + 1, Kjd.Tpt1, Kjd.Tpt2, Kjd.Tpt3)
        Else
            Dat = sender.SelectedIndex
            Kj = Choose(ii + 1, Kjd.Tk1, Kjd.Tk2, Kjd.Tk3)
        End If

        ' In allowable-stress mode the value goes to LB at (iii, ii). Kj is already chosen but is
        ' not written in this branch.
        If LB.設計手法 = 0 Then
            If TypeOf sender Is TextBox Then
                If LB.扶壁鉄筋本数(iii, ii) = Dat Then Exit Sub
                LB.扶壁鉄筋本数(iii, ii) = Dat
            Else
                If LB.扶壁鉄筋種別(iii, ii) = Dat Then Exit Sub
                LB.扶壁鉄筋種別(iii, ii) = Dat
            End If

            Set_Grid_許容(5, AeC_GRID許容扶壁)
        Else
            ' Limit-state edits write Kj(iii). Only a changed value runs the buttress computations
            ' and refills both buttress grids for member 5.
            If Kj(iii) = Dat Then Exit Sub
            Kj(iii) = Dat

            CompMud_Fhk()
            CompW_Fhk()
            CompVcd_Fhk()

            Set_Grid_限界通常(5, 0, AeC_GRID限界終局扶壁)
            Set_Grid_限界通常(5, 1, AeC_GRID限界使用扶壁)
        End If
    End Sub

End Class
