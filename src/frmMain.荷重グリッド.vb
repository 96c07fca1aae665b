' Builds, fills and reads back the load-input grids of the main form for 土圧 (with a selectable
' number of change points), 残留水圧, 引き波波圧 and 地盤反力, plus radio-button handlers that enable group
' boxes and redraw a guide picture. Each Make_Grid_ routine sets the row count and sizes cells
' from layout panels. A Set_Grid_ call then copies values from LB into cells as three-decimal
' text, and a Get_Grid_ call commits the edit and writes cell values back into LB. The 土圧 pair
' indexes rows from the point count rather than the grid, so the grid must already be built for
' that count.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Rebuilds one 土圧 grid for GirdGyouN rows; JoSw picks which of three panel sets is shown and
    ''' hidden. Rows come in pairs per change point, so the combo handler passes (points - 1) * 2: 3
    ''' points give 4 rows. Besides sizing the grid, it shows only the layout panels still covered
    ''' by a row and swaps the background picture for that row count.
    ''' </summary>
    Private Sub Make_Grid_土圧Plus(ByVal JoSw As Integer, ByVal GirdGyouN As Integer, ByVal Grid As AEC_GRID)

        ' Only slots 2 to 7 are ever filled; 0 and 1 stay Nothing, so the hide loop further down
        ' relies on RowCount being at least 2.
        Dim PanelDxx(7) As Panel, StrFileName As String
        Dim bm As Image
        Dim fw As Integer, fh As Integer
        Dim f As Font

        Grid.Set_GridofRowCount_TxtAll(2)

        ' Any JoSw other than 0 or 1 falls into the last branch, so every value above 1 uses the
        ' D2 panels.
        If JoSw = 0 Then
            PanelDxx(2) = PanelD0L3
            PanelDxx(3) = PanelD0L4
            PanelDxx(4) = PanelD0L5
            PanelDxx(5) = PanelD0L6
            PanelDxx(6) = PanelD0L7
            PanelDxx(7) = PanelD0L8
        ElseIf JoSw = 1 Then
            PanelDxx(2) = PanelD1L3
            PanelDxx(3) = PanelD1L4
            PanelDxx(4) = PanelD1L5
            PanelDxx(5) = PanelD1L6
            PanelDxx(6) = PanelD1L7
            PanelDxx(7) = PanelD1L8
        Else
            PanelDxx(2) = PanelD2L3
            PanelDxx(3) = PanelD2L4
            PanelDxx(4) = PanelD2L5
            PanelDxx(5) = PanelD2L6
            PanelDxx(6) = PanelD2L7
            PanelDxx(7) = PanelD2L8
        End If

        ' All six are shown first so that shrinking and then growing the grid leaves no panel
        ' hidden by an earlier call.
        For i As Integer = 2 To 7
            PanelDxx(i).Visible = True
        Next

        ' The picture number equals the change-point count: 2 rows give doatu_2, 4 give doatu_3, 6
        ' give doatu_4, and any other count, including 8, gives doatu_5.
        If GirdGyouN = 2 Then
            StrFileName = "doatu_2.bmp"
        ElseIf GirdGyouN = 4 Then
            StrFileName = "doatu_3.bmp"
        ElseIf GirdGyouN = 6 Then
            StrFileName = "doatu_4.bmp"
        Else
            StrFileName = "doatu_5.bmp"
        End If
        Grid.RowCount = GirdGyouN

        'Panelの非表示設定
        For i As Integer = Grid.RowCount To 7
            ' Panels at or past the row count are hidden: with 4 rows, PanelDxx(4) to (7) are
            ' hidden while (2) and (3) stay visible; a count above 7 hides none.
            PanelDxx(i).Visible = False
        Next i

        ' The bitmap is read from the Material folder under APPPATH; Image.FromFile throws if the
        ' file is missing.
        bm = Image.FromFile(APPPATH & "/Material/" & StrFileName)

        PicDoatu.BackgroundImage = bm
        PicDoatu.BackgroundImageLayout = ImageLayout.Center

        '##################################################################################
        ' データグリッド用の Property
        '##################################################################################
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  ' 列ヘッダの大きさを変えない。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' 行ヘッダーの幅を設定する。
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 19
        Grid.ColumnHeadersVisible = False           ' ヘッダーを表示しない。

        fh = 0 : fw = 0

        f = New Font("ＭＳ ゴシック", 11)
        ' Sizes come from the D0 layout panels whatever JoSw is: every column but the last is one
        ' pixel narrower than PanelD0固定行1, the last is two narrower than PanelD0固定行2, and fw sums
        ' the widths.
        For j As Integer = 0 To Grid.Columns.Count - 1
            If j < Grid.ColumnCount - 1 Then
                Grid.Columns(j).Width = PanelD0固定行1.Width - 1
            Else
                Grid.Columns(j).Width = PanelD0固定行2.Width - 2
            End If
            Grid.Columns(j).DefaultCellStyle.Font = f
            Grid.Columns(j).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            fw = fw + Grid.Columns(j).Width
        Next

        ' Rows are one pixel shorter than PanelD0L0, the last one three shorter; with a 20-pixel
        ' panel and 4 rows, fh = 19 + 19 + 19 + 17 = 74, so the grid height becomes 77.
        For k As Integer = 0 To Grid.Rows.Count - 1
            If k < Grid.Rows.Count - 1 Then
                Grid.Rows(k).Height = PanelD0L0.Height - 1
            Else
                Grid.Rows(k).Height = PanelD0L0.Height - 3
            End If
            fh = fh + Grid.Rows(k).Height
        Next
        ' 行ヘッダーの文字は、左寄せでなく中央にする。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '色設定
        Grid.Set_CellColorSelected(Color.White, Color.Navy)

        Grid.Set_CellTVal(1, 0, "True")
        Grid.Set_CellTVal(1, 0, "False")

        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = fw + 3
        Grid.Height = fh + 3

        Grid.StandardTab = True
        ' Both columns get the #0.000 pattern, the same three decimals Set_Grid_土圧 writes with
        ' Format.
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)
    End Sub
    ''' <summary>
    ''' Copies the first (KNum - 1) * 2 rows back into LB.mvar荷重土圧(row, JoSw), where KNum is the
    ''' change-point count, not the row count: KNum = 3 reads rows 0 to 3. EndEdit first commits a
    ''' cell still being edited so its typed text is the Value read. Val turns a "----" separator or
    ''' other non-numeric text into 0 before funMarume is applied with 0.001 and 0, so separator
    ''' rows store DL = 0.
    ''' </summary>
    Private Function Get_Grid_土圧(ByVal JoSw As Integer, ByVal KNum As Integer, ByVal Grid As AEC_GRID)

        Grid.EndEdit()
        For i As Integer = 0 To (KNum - 1) * 2 - 1
            LB.mvar荷重土圧(i, JoSw).DL = funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0)
            LB.mvar荷重土圧(i, JoSw).P = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0)

        Next i

    End Function
    ''' <summary>
    ''' Writes LB.mvar荷重土圧 values into the grid as "0.000" text, then puts "----" in column 0 of
    ''' rows 2, 4 and 6 where they exist, so only P is shown for those rows. The grid must already
    ''' have (KNum - 1) * 2 rows, as built by Make_Grid_土圧Plus.
    ''' </summary>
    Private Function Set_Grid_土圧(ByVal JoSw As Integer, ByVal KNum As Integer, ByVal Grid As AEC_GRID)

        For i As Integer = 0 To (KNum - 1) * 2 - 1
            Grid.Rows(i).Cells(0).Value = Format(LB.mvar荷重土圧(i, JoSw).DL, "0.000")
            Grid.Rows(i).Cells(1).Value = Format(LB.mvar荷重土圧(i, JoSw).P, "0.000")
            ' Each KNum test matches the loop bound: row 2 exists only when KNum >= 3 (4 rows),
            ' row 4 only when KNum >= 4 (6 rows), row 6 only when KNum >= 5 (8 rows).
            If KNum >= 3 And i = 2 Then
                Grid.Rows(i).Cells(0).Value = "----"
            ElseIf KNum >= 4 And i = 4 Then
                Grid.Rows(i).Cells(0).Value = "----"
            ElseIf KNum >= 5 And i = 6 Then
                Grid.Rows(i).Cells(0).Value = "----"
            End If
        Next i

    End Function
    ''' <summary>
    ''' Rebuilds the 土圧 grid whose index is the sender's Tag (0, 1 or 2) when its point count
    ''' changes, keeping values already typed. The combo text is the point count: choosing 4 gives
    ''' DataDANfK = 6 rows. LB is not touched here; values move only between the old and new grid
    ''' layouts.
    ''' </summary>
    Private Sub Combo土圧荷重変化点数_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboKajuN0.SelectedIndexChanged, ComboKajuN1.SelectedIndexChanged, ComboKajuN2.SelectedIndexChanged
        ' Static, so it survives between calls: one flag per Tag, 0 until this handler has built
        ' that grid once. On the first change nothing is copied.
        Static OldItem(2) As Integer

        Dim Grid(2) As AEC_GRID
        Dim CngRowCount As Integer, CngDL As Double, CngP As Double
        Dim DL() As Double, P() As Double
        Dim DANfK As Integer, DataDANfK As Integer

        Grid(0) = AeC_GRID土圧0
        Grid(1) = AeC_GRID土圧1
        Grid(2) = AeC_GRID土圧2

        ' Nine slots (0 to 8) hold the old rows, enough for the 8 rows of a 5-point grid; the copy
        ' assumes the grid has no more rows than that.
        ReDim DL(8), P(8)

        DANfK = Val(sender.text)
        DataDANfK = (DANfK - 1) * 2

        ' Old values are read before Make_Grid_土圧Plus changes RowCount, since a smaller count
        ' drops the rows holding them.
        If OldItem(sender.tag) = 1 Then

            CngRowCount = Grid(sender.tag).RowCount
            For i As Integer = 0 To CngRowCount - 1
                DL(i) = funMarume(Val(Grid(sender.tag).Rows(i).Cells(0).Value), 0.001, 0)
                P(i) = funMarume(Val(Grid(sender.tag).Rows(i).Cells(1).Value), 0.001, 0)
            Next
        End If

        '-------------------------------------------------------------------------
        '　グリッド描画
        '-------------------------------------------------------------------------
        Call Make_Grid_土圧Plus(sender.tag, DataDANfK, Grid(sender.tag))

        If OldItem(sender.tag) = 1 Then
            ' Only the rows both layouts share are restored: going from 6 rows to 4 restores rows
            ' 0 to 3 and drops 4 and 5; going from 4 to 8 restores 0 to 3 and leaves 4 to 7 as the
            ' rebuild left them. An old "----" cell comes back as 0.000.
            For i As Integer = 0 To System.Math.Min(CngRowCount, DataDANfK) - 1
                Grid(sender.tag).Rows(i).Cells(0).Value = Format(DL(i), "0.000")
                Grid(sender.tag).Rows(i).Cells(1).Value = Format(P(i), "0.000")
            Next
        End If

        ' Separators are written after the restore, so a restored 0.000 in rows 2, 4 or 6 turns
        ' back into "----".
        For j As Integer = 0 To DataDANfK - 1
            If DANfK >= 3 And j = 2 Then
                Grid(sender.tag).Rows(j).Cells(0).Value = "----"
            ElseIf DANfK >= 4 And j = 4 Then
                Grid(sender.tag).Rows(j).Cells(0).Value = "----"
            ElseIf DANfK >= 5 And j = 6 Then
                Grid(sender.tag).Rows(j).Cells(0).Value = "----"
            End If
        Next
        ' Set only after the rebuild, so the next change for this Tag copies the current cells.
        OldItem(sender.tag) = 1

    End Sub

    ''' <summary>
    ''' Builds the fixed two-row grid; sizing follows the same rule as the 土圧 grid but takes widths
    ''' and heights from the S0 panels.
    ''' </summary>
    Private Sub Make_Grid_残留水位(ByVal Grid As AEC_GRID)


        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.RowCount = 2

        '##################################################################################
        ' データグリッド用の Property
        '##################################################################################
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  ' 列ヘッダの大きさを変えない。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' 行ヘッダーの幅を設定する。
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 19
        Grid.ColumnHeadersVisible = False           ' ヘッダーを表示しない。

        Dim fh As Integer = 0, fw As Integer = 0

        Dim f As Font = New Font("ＭＳ ゴシック", 11)

        For j As Integer = 0 To Grid.Columns.Count - 1
            If j < Grid.ColumnCount - 1 Then
                Grid.Columns(j).Width = PanelS0固定行1.Width - 1
            Else
                Grid.Columns(j).Width = PanelS0固定行2.Width - 2
            End If
            Grid.Columns(j).DefaultCellStyle.Font = f
            Grid.Columns(j).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            fw = fw + Grid.Columns(j).Width

        Next


        For k As Integer = 0 To Grid.Rows.Count - 1
            If k < Grid.Rows.Count - 1 Then
                Grid.Rows(k).Height = PanelS0L1.Height - 1
            Else
                Grid.Rows(k).Height = PanelS0L1.Height - 3
            End If
            fh = fh + Grid.Rows(k).Height

        Next
        ' 行ヘッダーの文字は、左寄せでなく中央にする。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '色設定
        Grid.Set_CellColorSelected(Color.White, Color.Navy)


        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = fw + 3
        Grid.Height = fh + 3

        Grid.StandardTab = True
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)

    End Sub


    ''' <summary>
    ''' Reads every row into LB.mvar荷重残留水圧(row, JoSw), so the number of entries written follows the
    ''' grid's RowCount, 2 after Make_Grid_残留水位; EndEdit first commits an open edit.
    ''' </summary>
    Private Function Get_Grid_残留水圧(ByVal JoSw As Integer, ByVal Grid As AEC_GRID)
        Grid.EndEdit()

        For i As Integer = 0 To Grid.Rows.Count - 1
            LB.mvar荷重残留水圧(i, JoSw).DL = funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0)
            LB.mvar荷重残留水圧(i, JoSw).P = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0)

        Next i


    End Function


    ''' <summary>
    ''' Mirror of Get_Grid_残留水圧: each row gets its DL and P as "0.000" text from the JoSw column of
    ''' LB.mvar荷重残留水圧.
    ''' </summary>
    Private Function Set_Grid_残留水圧(ByVal JoSw As Integer, ByVal Grid As AEC_GRID)

        For i As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Cells(0).Value = Format(LB.mvar荷重残留水圧(i, JoSw).DL, "0.000")
            Grid.Rows(i).Cells(1).Value = Format(LB.mvar荷重残留水圧(i, JoSw).P, "0.000")
        Next i

    End Function


    ''' <summary>
    ''' Same layout as Make_Grid_残留水位, but with three rows sized from the H0 panels.
    ''' </summary>
    Private Sub Make_Grid_引き波波圧(ByVal Grid As AEC_GRID)

        Grid.Set_GridofRowCount_TxtAll(2)

        Grid.RowCount = 3

        '##################################################################################
        ' データグリッド用の Property
        '##################################################################################
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  ' 列ヘッダの大きさを変えない。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' 行ヘッダーの幅を設定する。
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 19
        Grid.ColumnHeadersVisible = False           ' ヘッダーを表示しない。

        Dim fh As Integer = 0, fw As Integer = 0

        Dim f As Font = New Font("ＭＳ ゴシック", 11)

        For j As Integer = 0 To Grid.Columns.Count - 1
            If j < Grid.ColumnCount - 1 Then
                Grid.Columns(j).Width = PanelH0固定行1.Width - 1
            Else
                Grid.Columns(j).Width = PanelH0固定行2.Width - 2
            End If
            Grid.Columns(j).DefaultCellStyle.Font = f
            Grid.Columns(j).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            fw = fw + Grid.Columns(j).Width

        Next


        For k As Integer = 0 To Grid.Rows.Count - 1
            If k < Grid.Rows.Count - 1 Then
                Grid.Rows(k).Height = PanelH0L1.Height - 1
            Else
                Grid.Rows(k).Height = PanelH0L1.Height - 3
            End If
            fh = fh + Grid.Rows(k).Height

        Next
        ' 行ヘッダーの文字は、左寄せでなく中央にする。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '色設定
        Grid.Set_CellColorSelected(Color.White, Color.Navy)

        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = fw + 3
        Grid.Height = fh + 3

        Grid.StandardTab = True
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)

    End Sub


    ''' <summary>
    ''' Reads each row into LB.mvar荷重引波圧(row), which has no JoSw index, so only one set of these
    ''' values is kept.
    ''' </summary>
    Private Function Get_Grid_引き波波圧(ByVal Grid As AEC_GRID)
        Grid.EndEdit()

        For i As Integer = 0 To Grid.Rows.Count - 1
            LB.mvar荷重引波圧(i).DL = funMarume(Val(Grid.Rows(i).Cells(0).Value), 0.001, 0)
            LB.mvar荷重引波圧(i).P = funMarume(Val(Grid.Rows(i).Cells(1).Value), 0.001, 0)

        Next i

    End Function


    ''' <summary>
    ''' Fills each row from LB.mvar荷重引波圧 as "0.000" text; the grid's row count, 3 from
    ''' Make_Grid_引き波波圧, sets how many entries are used.
    ''' </summary>
    Private Function Set_Grid_引き波波圧(ByVal Grid As AEC_GRID)

        For i As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Cells(0).Value = Format(LB.mvar荷重引波圧(i).DL, "0.000")
            Grid.Rows(i).Cells(1).Value = Format(LB.mvar荷重引波圧(i).P, "0.000")
        Next i

    End Function

    ''' <summary>
    ''' Builds a three-row grid for the 地盤反力 values, calling Set_GridofRowCount_TxtAll with 1
    ''' instead of 2. Every column gets PanelJ0固定行's width less 2, and only column 0 gets the #0.000
    ''' pattern.
    ''' </summary>
    Private Sub Make_Grid_地盤反力(ByVal Grid As AEC_GRID)

        Grid.Set_GridofRowCount_TxtAll(1)
        Grid.RowCount = 3

        '##################################################################################
        ' データグリッド用の Property
        '##################################################################################
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11)
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  ' 列ヘッダの大きさを変えない。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' 行ヘッダーの幅を設定する。
        Grid.RowHeadersWidth = 45
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersHeight = 19
        Grid.ColumnHeadersVisible = False           ' ヘッダーを表示しない。

        Dim fh As Integer = 0, fw As Integer = 0

        Dim f As Font = New Font("ＭＳ ゴシック", 11)

        For j As Integer = 0 To Grid.Columns.Count - 1

            Grid.Columns(j).Width = PanelJ0固定行.Width - 2

            Grid.Columns(j).DefaultCellStyle.Font = f
            Grid.Columns(j).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            fw = fw + Grid.Columns(j).Width

        Next


        For k As Integer = 0 To Grid.Rows.Count - 1
            If k < Grid.Rows.Count - 1 Then
                Grid.Rows(k).Height = PanelJ0L1.Height - 1
            Else
                Grid.Rows(k).Height = PanelJ0L1.Height - 3
            End If
            fh = fh + Grid.Rows(k).Height

        Next
        ' 行ヘッダーの文字は、左寄せでなく中央にする。
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '色設定
        Grid.Set_CellColorSelected(Color.White, Color.Navy)

        Grid.AEC_Img_Enb_Change = 1
        Grid.AEC_CellColorCheckOn = Color.White

        Grid.Width = fw + 3
        Grid.Height = fh + 3

        Grid.StandardTab = True
        Grid.Set_KetaMoji(0, "#0.000", True)


    End Sub


    ''' <summary>
    ''' Reads column 0 of rows 0 to 2 into LB.mvar荷重地盤反力(0..2), choosing the field by JoSw: 0 writes
    ''' 常時, 1 writes 地震時, any other value writes 引波時. The other two fields of each entry keep their
    ''' values, so the three cases share one three-entry array.
    ''' </summary>
    Private Function Get_Grid_地盤反力(ByVal JoSw As Integer, ByVal Grid As AEC_GRID)

        Grid.EndEdit()

        ' Rows 0 to 2 are all read, so this needs the three rows Make_Grid_地盤反力 creates.
        If Grid.Rows.Count >= 2 Then

            If JoSw = 0 Then
                LB.mvar荷重地盤反力(0).常時 = funMarume(Val(Grid.Rows(0).Cells(0).Value), 0.001, 0)
                LB.mvar荷重地盤反力(1).常時 = funMarume(Val(Grid.Rows(1).Cells(0).Value), 0.001, 0)
                LB.mvar荷重地盤反力(2).常時 = funMarume(Val(Grid.Rows(2).Cells(0).Value), 0.001, 0)
            ElseIf JoSw = 1 Then
                LB.mvar荷重地盤反力(0).地震時 = funMarume(Val(Grid.Rows(0).Cells(0).Value), 0.001, 0)
                LB.mvar荷重地盤反力(1).地震時 = funMarume(Val(Grid.Rows(1).Cells(0).Value), 0.001, 0)
                LB.mvar荷重地盤反力(2).地震時 = funMarume(Val(Grid.Rows(2).Cells(0).Value), 0.001, 0)
            Else
                LB.mvar荷重地盤反力(0).引波時 = funMarume(Val(Grid.Rows(0).Cells(0).Value), 0.001, 0)
                LB.mvar荷重地盤反力(1).引波時 = funMarume(Val(Grid.Rows(1).Cells(0).Value), 0.001, 0)
                LB.mvar荷重地盤反力(2).引波時 = funMarume(Val(Grid.Rows(2).Cells(0).Value), 0.001, 0)
            End If
        End If

    End Function


    ''' <summary>
    ''' Writes the JoSw-selected field of each of the three LB.mvar荷重地盤反力 entries into column 0 as
    ''' "0.000" text, using the same JoSw mapping as Get_Grid_地盤反力.
    ''' </summary>
    Private Function Set_Grid_地盤反力(ByVal JoSw As Integer, ByVal Grid As AEC_GRID)
        If Grid.Rows.Count >= 2 Then

            If JoSw = 0 Then
                Grid.Rows(0).Cells(0).Value = Format(LB.mvar荷重地盤反力(0).常時, "0.000")
                Grid.Rows(1).Cells(0).Value = Format(LB.mvar荷重地盤反力(1).常時, "0.000")
                Grid.Rows(2).Cells(0).Value = Format(LB.mvar荷重地盤反力(2).常時, "0.000")
            ElseIf JoSw = 1 Then
                Grid.Rows(0).Cells(0).Value = Format(LB.mvar荷重地盤反力(0).地震時, "0.000")
                Grid.Rows(1).Cells(0).Value = Format(LB.mvar荷重地盤反力(1).地震時, "0.000")
                Grid.Rows(2).Cells(0).Value = Format(LB.mvar荷重地盤反力(2).地震時, "0.000")
            Else
                Grid.Rows(0).Cells(0).Value = Format(LB.mvar荷重地盤反力(0).引波時, "0.000")
                Grid.Rows(1).Cells(0).Value = Format(LB.mvar荷重地盤反力(1).引波時, "0.000")
                Grid.Rows(2).Cells(0).Value = Format(LB.mvar荷重地盤反力(2).引波時, "0.000")
            End If
        End If

    End Function


    ''' <summary>
    ''' CheckedChanged fires both for the button being cleared and for the one being set, and only
    ''' the newly checked one acts. Buttons are told apart by Text, not by reference. 常時のみ disables
    ''' both groups, 常時地震時 enables only GroupBox動水圧, and any other button enables only GroupBox引き波時,
    ''' so at most one of the two groups is enabled.
    ''' </summary>
    Private Sub Radio常時引き波時_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio常時引き波時.CheckedChanged, Radio常時地震時.CheckedChanged, Radio常時のみ.CheckedChanged
        If sender.Checked = False Then Exit Sub
        If sender.text = Radio常時のみ.Text Then
            Me.GroupBox引き波時.Enabled = False
            Me.GroupBox動水圧.Enabled = False
        ElseIf sender.text = Radio常時地震時.Text Then
            Me.GroupBox引き波時.Enabled = False
            Me.GroupBox動水圧.Enabled = True
        Else
            Me.GroupBox引き波時.Enabled = True
            Me.GroupBox動水圧.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Handles both the count buttons and the 吊筋状態 buttons. The group is enabled first, then locked
    ''' to Radio吊筋状態0 and disabled for Radio6本 always, and for Radio4本 only when LB.NFhk is 0; every
    ''' other choice leaves it enabled.
    ''' </summary>
    Private Sub Radio吊筋種類_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio吊筋状態1.CheckedChanged, Radio吊筋状態0.CheckedChanged, Radio6本.CheckedChanged, Radio4本.CheckedChanged, Radio3本.CheckedChanged
        If sender.checked = False Then Exit Sub
        Me.GroupBox吊筋状態.Enabled = True
        If LB.NFhk = 0 And sender.name = Me.Radio4本.Name Then
            ' Checking Radio吊筋状態0 raises this handler again with that button as sender, which
            ' enables the group, so the group is disabled after it. The guard skips this when it
            ' is already checked.
            If Me.Radio吊筋状態0.Checked = False Then Me.Radio吊筋状態0.Checked = True
            Me.GroupBox吊筋状態.Enabled = False
        End If
        If sender.name = Me.Radio6本.Name Then
            If Me.Radio吊筋状態0.Checked = False Then Me.Radio吊筋状態0.Checked = True
            Me.GroupBox吊筋状態.Enabled = False
        End If
        ' Runs after the group state is settled. When a forced check re-entered this handler, the
        ' nested call has already drawn once, so this call is the final redraw.
        Call Pic形状種類mangaSet()

    End Sub

    Private Sub Radio形状種類_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio形状種類0.CheckedChanged, Radio形状種類1.CheckedChanged, Radio形状種類2.CheckedChanged, Radio形状種類3.CheckedChanged, Radio扶壁数0.CheckedChanged, Radio扶壁数1.CheckedChanged
        ' 外れる側は何もしない。吊筋のガイド図（TR_扶壁数・本数・状態・形状）は形状と扶壁数で変わるので描き直す
        If sender.Checked = False Then Exit Sub
        Call Pic形状種類mangaSet()
    End Sub

End Class
