' Builds and fills the limit-state check-table grids on frmMain, with one layout per member group
' GNo (0 and 1, 2 and 3, or 5) and per table kind Syu (0, or any other value). Make_Grid_限界通常 sets
' the grid's size arguments, row count, fonts and cell sizes, and shows or hides three panels.
' Set_Grid_限界通常 then writes formatted values from Kja, Kjb or Kjd into the cells. Both read
' LB.SdGsw: when it is 0 the grid has rows 0 to 4, and otherwise rows 5 to 7 are added and filled.
' Make should run before Set, because Set writes into the rows that Make created.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------------------------
    '
    '　機能：限界状態設計法による曲げモーメント度に対する照査表（通常部）グリッドの書式を設定する
    '
    '　引数：Grid    (I/O)照査表グリッドコントロール
    '------------------------------------------------------------------------------------------------
    Private Sub Make_Grid_限界通常(ByVal GNo As Integer, ByVal Syu As Integer, ByVal Grid As AEC_GRID)

        ' Number of member columns in one block: 4 for GNo 0 and 1, and 3 for GNo 2, 3 and 5.
        ' Set_Grid_限界通常 uses the same width when it places a second block at i + 4 * j or i + 3 *
        ' j.
        Dim RetuNum As Integer         'グリッドの列数
        ' Holds the three panels that belong to the chosen GNo and Syu, so that one loop below can
        ' show or hide them all together.
        Dim Pnl(2) As System.Windows.Forms.Panel
        Dim ii As Integer

        ' Only GNo values 0, 1, 2, 3 and 5 pick a column count and a panel set. Syu 0 takes the 限終
        ' panels, and any other Syu takes the 限使 panels.
        If GNo = 0 Or GNo = 1 Then
            RetuNum = 4

            If Syu = 0 Then
                Pnl(0) = Panel限終Vd前
                Pnl(1) = Panel限終Vcd前
                Pnl(2) = Panel限終V判定前
            Else
                Pnl(0) = Panel限使Vd前
                Pnl(1) = Panel限使Vcd前
                Pnl(2) = Panel限使V判定前
            End If
        ElseIf GNo = 2 Or GNo = 3 Then
            RetuNum = 3
            If Syu = 0 Then
                Pnl(0) = Panel限終Vd底
                Pnl(1) = Panel限終Vcd底
                Pnl(2) = Panel限終V判定底
            Else
                Pnl(0) = Panel限使Vd底
                Pnl(1) = Panel限使Vcd底
                Pnl(2) = Panel限使V判定底
            End If
        ElseIf GNo = 5 Then
            RetuNum = 3
            If Syu = 0 Then
                Pnl(0) = Panel限終Vd扶
                Pnl(1) = Panel限終Vcd扶
                Pnl(2) = Panel限終V判定扶
            Else
                Pnl(0) = Panel限使Vd扶
                Pnl(1) = Panel限使Vcd扶
                Pnl(2) = Panel限使V判定扶
            End If
        End If

        ' Syu 0 passes twice the column count (8 for GNo 0/1, 6 for GNo 2/3/5), because its table
        ' has two side-by-side blocks, j = 0 and j = 1. Any other Syu has a single block.
        If Syu = 0 Then
            Call Grid.Set_GridofRowCount_TxtAll(RetuNum * 2)
        Else
            Call Grid.Set_GridofRowCount_TxtAll(RetuNum)
        End If

        ' SdGsw 0 gives 5 rows (0 to 4) and hides the three panels. Any other value gives 8 rows,
        ' so that rows 5 to 7 exist for the values Set_Grid_限界通常 writes there, and shows the
        ' panels.
        If LB.SdGsw = 0 Then

            If Syu = 0 Then
                Grid.RowCount = 5
            Else
                Grid.RowCount = 5
            End If

            For ii = 0 To 2
                Pnl(ii).Visible = False
            Next ii
        Else

            If Syu = 0 Then
                Grid.RowCount = 8
            Else
                Grid.RowCount = 8
            End If


            For ii = 0 To 2
                Pnl(ii).Visible = True
            Next ii
        End If

        ' A fixed 11-point font is used, and the row headers are turned off. The cell sizes below
        ' come only from Panel断面1, not from the font.
        With Grid
            .DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11)
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .RowHeadersWidth = 45
            .RowHeadersVisible = False

        End With

        ' Column headers are hidden, so the grid's height is just the sum of its row heights.
        With Grid
            .ColumnHeadersHeight = 12
            .ColumnHeadersVisible = False

        End With

        With Grid

            Dim w As Integer, h As Integer
            h = 0
            w = 0

            ' Each column is one pixel narrower than Panel断面1, and column 3 and the last column
            ' are two pixels narrower. For example, with a panel width of 80 and 4 columns, the
            ' widths are 79, 79, 79 and 78, giving w = 315.
            For ii = 0 To Grid.Columns.Count - 1
                If ii = 3 Or ii = Grid.Columns.Count - 1 Then
                    Grid.Columns(ii).Width = Panel断面1.Width - 2
                Else
                    Grid.Columns(ii).Width = Panel断面1.Width - 1
                End If

                w = w + Grid.Columns(ii).Width
            Next ii

            ' Every row is one pixel shorter than Panel断面1, and the last row is two pixels
            ' shorter. For example, a panel height of 20 with 5 rows gives 19 × 4 + 18, so h = 94.
            For ii = 0 To Grid.Rows.Count - 1
                If ii < (Grid.Rows.Count - 1) Then
                    Grid.Rows(ii).Height = Panel断面1.Height - 1
                Else
                    Grid.Rows(ii).Height = Panel断面1.Height - 2
                End If
                h = h + Grid.Rows(ii).Height
            Next ii


            Grid.AEC_Img_Enb_Change = 1
            Grid.AEC_CellColorCheckOn = Color.White


            ' The 3 extra pixels are added to the summed cell sizes when sizing the control. With
            ' the numbers above, the grid becomes 318 by 97.
            Grid.Width = w + 3
            Grid.Height = h + 3


            ' With StandardTab on, the Tab key moves focus to the next control instead of stepping
            ' through the cells.
            Grid.StandardTab = True

            ' Sets a current cell and then clears its selection, so that no cell looks highlighted
            ' when the table first appears. This needs at least one row and one column to exist.
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False


        End With

    End Sub


    '------------------------------------------------------------------------------------------------
    '
    '　機能：限界状態設計法による曲げモーメント度に対する照査表（通常部）グリッドの値を設定する
    '
    '　引数：Grid    (I/O)照査表グリッドコントロール
    '------------------------------------------------------------------------------------------------
    Public Sub Set_Grid_限界通常(ByVal GNo As Integer, ByVal Syu As Integer, ByVal Grid As AEC_GRID)
        ' Here so chooses the last-but-one plane of the Kja and Kjb arrays: 0 for GNo 0 and 2, and
        ' 1 for GNo 1 and 3. GNo 5 reads Kjd, which has no such index.
        Dim i As Integer, j As Integer, k As Integer, so As Integer
        Dim gyo As Integer

        If GNo = 0 Or GNo = 1 Then

            If GNo = 0 Then
                so = 0
            Else
                so = 1
            End If


            ' In Syu 0, rows 0 to 4 hold Me_, dB, Tas, Mud and MdMud for each member i and each
            ' block j. The cell column is i + 4 * j, so i = 2 and j = 1 writes to column 6.
            If Syu = 0 Then
                For i = 0 To 3
                    ' A member is shown only when its LB.検討前壁 entry differs from 1.0E-10.
                    ' Otherwise its cells in both blocks are blanked.
                    If LB.検討前壁(i) <> 1.0E-10 Then
                        For j = 0 To 1

                            Grid.Rows(0).Cells(CInt(i + 4 * j)).Value = Format(Kja.Me_(i, j, so), "#0.000")
                            Grid.Rows(1).Cells(CInt(i + 4 * j)).Value = Format(Kja.dB(i, j, so), "#0.0")
                            Grid.Rows(2).Cells(CInt(i + 4 * j)).Value = Format(Kja.Tas(i, j, so), "#0.00")
                            Grid.Rows(3).Cells(CInt(i + 4 * j)).Value = Format(Kja.Mud(i, j, so), "#0.000")
                            Grid.Rows(4).Cells(CInt(i + 4 * j)).Value = Format(Kja.MdMud(i, j, so), "#0.000")

                            ' The ratio in row 4 is blue only when Jd is exactly "OK". Any other
                            ' string, including an empty one, makes it red.
                            If Kja.Jd(i, j, so) = "OK" Then
                                Grid.Rows(4).Cells(CInt(i + 4 * j)).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(4).Cells(CInt(i + 4 * j)).Style.ForeColor = Color.Red
                            End If

                            ' Rows 5 to 7 are written only when SdGsw is 1, and they read the
                            ' fourth index 0 of Vcd, VdVcd and JAS. The Syu ≠ 0 branch reads index
                            ' 1.
                            If LB.SdGsw = 1 Then
                                Grid.Rows(5).Cells(CInt(i + 4 * j)).Value = Format(Kja.Ve(i, j, so), "#0.000")
                                Grid.Rows(6).Cells(CInt(i + 4 * j)).Value = Format(Kja.Vcd(i, j, so, 0), "#0.000")
                                Grid.Rows(7).Cells(CInt(i + 4 * j)).Value = Format(Kja.VdVcd(i, j, so, 0), "#0.000")

                                If Kja.JAS(i, j, so, 0) = "OK" Then
                                    Grid.Rows(7).Cells(CInt(i + 4 * j)).Style.ForeColor = Color.Blue
                                Else
                                    Grid.Rows(7).Cells(CInt(i + 4 * j)).Style.ForeColor = Color.Red
                                End If
                            End If

                        Next j
                    Else
                        For k = 0 To 1
                            ' Blanks rows 0 to 4, or rows 0 to 7 when SdGsw is 1. These match the
                            ' rows that would have been filled.
                            Dim kaisu As Integer = 4
                            If LB.SdGsw = 1 Then
                                kaisu = 7
                            End If
                            For gyo = 0 To kaisu

                                Grid.Rows(gyo).Cells(CInt(i + 4 * k)).Value = ""

                            Next gyo
                        Next k
                    End If
                Next i
            Else

                ' For Syu ≠ 0 there is one block, so the second index is always 0 and the column
                ' is i. Rows 0 to 3 hold Ms, Se, wm and Ww, and the colour goes on row 3.
                For i = 0 To 3
                    If LB.検討前壁(i) <> 1.0E-10 Then

                        Grid.Rows(0).Cells(i).Value = Format(Kja.Ms(i, 0, so), "#0.000")
                        Grid.Rows(1).Cells(i).Value = Format(Kja.Se(i, 0, so), "#0.000")
                        Grid.Rows(2).Cells(i).Value = Format(Kja.wm(i, 0, so), "#0.000000")
                        Grid.Rows(3).Cells(i).Value = Format(Kja.Ww(i, 0, so), "#0.000000")

                        If Kja.Js(i, 0, so) = "OK" Then
                            Grid.Rows(3).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(3).Cells(i).Style.ForeColor = Color.Red
                        End If

                        ' Row 4 shows SC_HS only when K2007Sw is 1, coloured blue when SC_HV is
                        ' below 1. With any other value the row shows "----" in black.
                        If LB.K2007Sw = 1 Then
                            Grid.Rows(4).Cells(i).Value = Kja.SC_HS(i, 0, so)
                            If Kja.SC_HV(i, 0, so) < 1 Then
                                Grid.Rows(4).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(4).Cells(i).Style.ForeColor = Color.Red
                            End If
                        Else
                            Grid.Rows(4).Cells(i).Value = "----"
                            Grid.Rows(4).Cells(i).Style.ForeColor = Color.Black
                        End If


                        If LB.SdGsw = 1 Then
                            Grid.Rows(5).Cells(i).Value = Format(Kja.Vs(i, 0, so), "#0.000")
                            Grid.Rows(6).Cells(i).Value = Format(Kja.Vcd(i, 0, so, 1), "#0.000")
                            ' Unlike Syu 0, row 7 here shows the JAS judgement string itself
                            ' rather than a formatted ratio.
                            Grid.Rows(7).Cells(i).Value = Kja.JAS(i, 0, so, 1)

                            If Kja.JAS(i, 0, so, 1) = "OK" Then
                                Grid.Rows(7).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(7).Cells(i).Style.ForeColor = Color.Red
                            End If
                        End If

                    Else
                        Dim kaisu As Integer = 4
                        If LB.SdGsw = 1 Then
                            kaisu = 7
                        End If
                        For gyo = 0 To kaisu

                            Grid.Rows(gyo).Cells(i).Value = ""

                        Next gyo
                    End If
                Next i

            End If

        ElseIf GNo = 2 Or GNo = 3 Then

            If GNo = 2 Then
                so = 0
            Else
                so = 1
            End If


            If Syu = 0 Then
                For i = 0 To 2
                    ' Column i is filled while i <= LB.検討底版 + 1. For example, 検討底版 = 0 fills
                    ' columns 0 and 1 and blanks column 2, in each block.
                    If i <= (LB.検討底版 + 1) Then

                        For j = 0 To 1

                            ' Same row layout as the Kja branch, but each block is 3 columns wide,
                            ' so i = 1 and j = 1 writes to column 4.
                            Grid.Rows(0).Cells(i + 3 * j).Value = Format(Kjb.Me_(i, j, so), "#0.000")
                            Grid.Rows(1).Cells(i + 3 * j).Value = Format(Kjb.dB(i, j, so), "#0.0")
                            Grid.Rows(2).Cells(i + 3 * j).Value = Format(Kjb.Tas(i, j, so), "#0.00")
                            Grid.Rows(3).Cells(i + 3 * j).Value = Format(Kjb.Mud(i, j, so), "#0.000")
                            Grid.Rows(4).Cells(i + 3 * j).Value = Format(Kjb.MdMud(i, j, so), "#0.000")

                            If Kjb.Jd(i, j, so) = "OK" Then
                                Grid.Rows(4).Cells(i + 3 * j).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(4).Cells(i + 3 * j).Style.ForeColor = Color.Red
                            End If

                            If LB.SdGsw = 1 Then
                                Grid.Rows(5).Cells(i + 3 * j).Value = Format(Kjb.Ve(i, j, so), "#0.000")
                                Grid.Rows(6).Cells(i + 3 * j).Value = Format(Kjb.Vcd(i, j, so, 0), "#0.000")
                                Grid.Rows(7).Cells(i + 3 * j).Value = Format(Kjb.VdVcd(i, j, so, 0), "#0.000")

                                If Kjb.JAS(i, j, so, 0) = "OK" Then
                                    Grid.Rows(7).Cells(i + 3 * j).Style.ForeColor = Color.Blue
                                Else
                                    Grid.Rows(7).Cells(i + 3 * j).Style.ForeColor = Color.Red
                                End If
                            End If

                        Next j
                    Else
                        For k = 0 To 1
                            ' so is reused here as the row counter. Once the condition fails for
                            ' one i it fails for every larger i, so no later fill reads the
                            ' changed so. This holds only while i runs upward.
                            For so = 0 To Grid.RowCount - 1

                                Grid.Rows(so).Cells(i + 3 * k).Value = ""
                                ' Unlike the GNo 0/1 blanking, these loops also reset the colour
                                ' to black and clear every row up to Grid.RowCount.
                                Grid.Rows(so).Cells(i + 3 * k).Style.ForeColor = Color.Black

                            Next so
                        Next k
                    End If
                Next i
            Else

                For i = 0 To 2
                    If i <= (LB.検討底版 + 1) Then

                        Grid.Rows(0).Cells(i).Value = Format(Kjb.Ms(i, 0, so), "#0.000")
                        Grid.Rows(1).Cells(i).Value = Format(Kjb.Se(i, 0, so), "#0.000")
                        Grid.Rows(2).Cells(i).Value = Format(Kjb.wm(i, 0, so), "#0.000000")
                        Grid.Rows(3).Cells(i).Value = Format(Kjb.Ww(i, 0, so), "#0.000000")

                        If Kjb.Js(i, 0, so) = "OK" Then
                            Grid.Rows(3).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(3).Cells(i).Style.ForeColor = Color.Red
                        End If

                        If LB.K2007Sw = 1 Then
                            Grid.Rows(4).Cells(i).Value = Kjb.SC_HS(i, 0, so)
                            If Kjb.SC_HV(i, 0, so) < 1 Then
                                Grid.Rows(4).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(4).Cells(i).Style.ForeColor = Color.Red
                            End If
                        Else
                            Grid.Rows(4).Cells(i).Value = "----"
                            Grid.Rows(4).Cells(i).Style.ForeColor = Color.Black
                        End If

                        If LB.SdGsw = 1 Then
                            Grid.Rows(5).Cells(i).Value = Format(Kjb.Vs(i, 0, so), "#0.000")
                            Grid.Rows(6).Cells(i).Value = Format(Kjb.Vcd(i, 0, so, 1), "#0.000")
                            Grid.Rows(7).Cells(i).Value = Kjb.JAS(i, 0, so, 1)

                            If Kjb.JAS(i, 0, so, 1) = "OK" Then
                                Grid.Rows(7).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(7).Cells(i).Style.ForeColor = Color.Red
                            End If
                        End If

                    Else
                        For so = 0 To Grid.RowCount - 1
                            Grid.Rows(so).Cells(i).Value = ""
                            Grid.Rows(so).Cells(i).Style.ForeColor = Color.Black
                        Next so
                    End If
                Next i
            End If

        ElseIf GNo = 5 Then
            If Syu = 0 Then
                For i = 0 To 2
                    ' Column i is filled while i < LB.検討扶壁数. For example, a count of 2 fills
                    ' columns 0, 1, 3 and 4 and blanks columns 2 and 5.
                    If i < LB.検討扶壁数 Then
                        For j = 0 To 1
                            ' Kjd.MA and Kjd.SA take the member index last. Their first index is 0
                            ' here and 1 in the Syu ≠ 0 branch.
                            Grid.Rows(0).Cells(i + 3 * j).Value = Format(Kjd.MA(0, j, i), "#0.000")
                            Grid.Rows(1).Cells(i + 3 * j).Value = Format(Kjd.dB(i, j), "#0.0")
                            Grid.Rows(2).Cells(i + 3 * j).Value = Format(Kjd.Tas2(i, j), "#0.00")
                            Grid.Rows(3).Cells(i + 3 * j).Value = Format(Kjd.Mud(i, j), "#0.000")
                            Grid.Rows(4).Cells(i + 3 * j).Value = Format(Kjd.MdMud(i, j), "#0.000")

                            If Kjd.Jd(i, j) = "OK" Then
                                Grid.Rows(4).Cells(i + 3 * j).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(4).Cells(i + 3 * j).Style.ForeColor = Color.Red
                            End If

                            If LB.SdGsw = 1 Then

                                Grid.Rows(5).Cells(i + 3 * j).Value = Format(Kjd.SA(0, j, i), "#0.000")
                                Grid.Rows(6).Cells(i + 3 * j).Value = Format(Kjd.Vcd(i, j, 0), "#0.000")
                                Grid.Rows(7).Cells(i + 3 * j).Value = Format(Kjd.VdVcd(i, j, 0), "#0.000")

                                If Kjd.JAS(i, j, 0) = "OK" Then
                                    Grid.Rows(7).Cells(i + 3 * j).Style.ForeColor = Color.Blue
                                Else
                                    Grid.Rows(7).Cells(i + 3 * j).Style.ForeColor = Color.Red
                                End If
                            End If
                        Next j
                    Else
                        For j = 0 To 1
                            Grid.Rows(0).Cells(i + 3 * j).Value = ""
                            Grid.Rows(1).Cells(i + 3 * j).Value = ""
                            Grid.Rows(2).Cells(i + 3 * j).Value = ""
                            Grid.Rows(3).Cells(i + 3 * j).Value = ""
                            Grid.Rows(4).Cells(i + 3 * j).Value = ""
                            Grid.Rows(4).Cells(i + 3 * j).Style.ForeColor = Color.Black
                            ' Rows 5 to 7 are cleared only when SdGsw is 1, since they exist only
                            ' then.
                            If LB.SdGsw = 1 Then
                                Grid.Rows(5).Cells(i + 3 * j).Value = ""
                                Grid.Rows(6).Cells(i + 3 * j).Value = ""
                                Grid.Rows(7).Cells(i + 3 * j).Value = ""
                                Grid.Rows(7).Cells(i + 3 * j).Style.ForeColor = Color.Black
                            End If
                        Next j
                    End If
                Next i
            Else

                For i = 0 To 2
                    If i < LB.検討扶壁数 Then
                        ' Reads plane 1 of MA and SA and index 1 of Vcd and JAS. The Syu 0 branch
                        ' uses 0 for these.
                        Grid.Rows(0).Cells(i).Value = Format(Kjd.MA(1, 0, i), "#0.000")
                        Grid.Rows(1).Cells(i).Value = Format(Kjd.SeA(i, 0), "#0.000")
                        Grid.Rows(2).Cells(i).Value = Format(Kjd.wm(i, 0), "#0.000000")
                        Grid.Rows(3).Cells(i).Value = Format(Kjd.Ww(i, 0), "#0.000000")

                        If Kjd.Js(i, 0) = "OK" Then
                            Grid.Rows(3).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(3).Cells(i).Style.ForeColor = Color.Red
                        End If

                        If LB.K2007Sw = 1 Then
                            Grid.Rows(4).Cells(i).Value = Kjd.SC_HS(i, 0)
                            If Kjd.SC_HV(i, 0) < 1 Then
                                Grid.Rows(4).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(4).Cells(i).Style.ForeColor = Color.Red
                            End If
                        Else
                            Grid.Rows(4).Cells(i).Value = "----"
                            Grid.Rows(4).Cells(i).Style.ForeColor = Color.Black
                        End If

                        If LB.SdGsw = 1 Then

                            Grid.Rows(5).Cells(i).Value = Format(Kjd.SA(1, 0, i), "#0.000")
                            Grid.Rows(6).Cells(i).Value = Format(Kjd.Vcd(i, 0, 1), "#0.000")
                            Grid.Rows(7).Cells(i).Value = Kjd.JAS(i, 0, 1)

                            If Kjd.JAS(i, 0, 1) = "OK" Then
                                Grid.Rows(7).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(7).Cells(i).Style.ForeColor = Color.Red
                            End If
                        End If
                    Else
                        ' Clears every existing row of an unused column and resets its colour, so
                        ' that no red or blue from an earlier fill remains.
                        For gyo = 0 To Grid.RowCount - 1
                            Grid.Rows(gyo).Cells(i).Value = ""
                            Grid.Rows(gyo).Cells(i).Style.ForeColor = Color.Black
                        Next gyo
                    End If
                Next i

            End If

        End If


    End Sub


End Class
