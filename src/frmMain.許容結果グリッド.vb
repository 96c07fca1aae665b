' Fills a results grid and a set of allowable-stress labels for one member group chosen by GNo.
' Computed section values are read from LB and allowable stresses from LB.許容応力度. Each branch
' writes one column per examined case into fixed rows: rows 0 to 14 for groups 0 to 5, and rows 0
' to 9 for group 6. Each stress cell is coloured blue when it passes its allowable and red when it
' does not. The grid must already have enough rows and columns for the group, because every cell
' is addressed by a fixed index.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "プロシージャ　コード （ Set_Grid_許容 ）"


    '　　機能：許容応力度の算出
    '　　引数：Integer    ：検討部材番号
    '　　戻値：なし

    Private Sub Set_Grid_許容(ByVal GNo As Integer, ByVal Grid As AEC_GRID)

        ' Column count per group: 4 for groups 0 and 1, 3 for groups 2, 3 and 5, and 1 for group
        ' 4. Only the group 0/1 and group 2/3 loops read it. For group 6, or any other GNo, it
        ' stays 0.
        Dim Ncol As Integer

        ' Index 4 of LB.許容応力度 gives σs, 1 gives σc, 2 gives τc and 3 gives τ0. Every blue/red
        ' decision below compares against these four locals, not against the label text.
        Dim σs許容 As Double, σc許容 As Double, τc許容 As Double, τ0許容 As Double
        ' Scratch holder for each value read from LB before it is formatted. In group 5, the value
        ' left here after reading j is copied to daiJ, so the order of reads there matters.
        Dim 応力 As Double

        σs許容 = LB.許容応力度(4)
        σc許容 = LB.許容応力度(1)
        τc許容 = LB.許容応力度(2)
        τ0許容 = LB.許容応力度(3)
        ' For group 5 only, the τc allowable comes from index 7 instead of index 2. Because this
        ' runs before the labels and comparisons, the 扶 label and that group's row 13 colouring
        ' both use the index-7 value.
        If GNo = 5 Then
            τc許容 = LB.許容応力度(7)
        Else
        End If

        '   検討部材の列数を取得
        If GNo = 0 Or GNo = 1 Then
            '       左右擁壁
            Ncol = 4

            ' σ allowables are shown with one decimal and τ allowables with two, e.g. 180 becomes
            ' "180.0" and 0.39 stays "0.39".
            Lblσs前.Text = VB.Format(σs許容, "0.0")
            Lbσc前.Text = VB.Format(σc許容, "0.0")
            Lblτc前.Text = VB.Format(τc許容, "0.00")

            ' The τ0 label is written only when SW_TAU0 = 1; otherwise it keeps whatever text it
            ' already had. The same switch decides whether grid row 14 is touched.
            If SW_TAU0 = 1 Then
                Lblτ0前.Text = VB.Format(τ0許容, "0.00")
            End If

        ElseIf GNo = 2 Or GNo = 3 Then
            '       底版
            Ncol = 3

            ' Bottom-slab labels use the same formats and allowables as the wall labels.
            Lblσs底.Text = VB.Format(σs許容, "0.0")
            Lbσc底.Text = VB.Format(σc許容, "0.0")
            Lblτc底.Text = VB.Format(τc許容, "0.00")

            If SW_TAU0 = 1 Then
                Lblτ0底.Text = VB.Format(τ0許容, "0.00")
            End If
        ElseIf GNo = 4 Then
            '       フーチング

            Ncol = 1

            ' Footing labels are written the same way. Group 4 has a single result column.
            Lblσsフ.Text = VB.Format(σs許容, "0.0")
            Lbσcフ.Text = VB.Format(σc許容, "0.0")
            Lblτcフ.Text = VB.Format(τc許容, "0.00")

            If SW_TAU0 = 1 Then
                Lblτ0フ.Text = VB.Format(τ0許容, "0.00")
            End If
        ElseIf GNo = 5 Then
            '       扶壁
            Ncol = 3

            ' Buttress labels. The τc shown here is the index-7 value chosen above.
            Lblσs扶.Text = VB.Format(σs許容, "0.0")
            Lbσc扶.Text = VB.Format(σc許容, "0.0")
            Lblτc扶.Text = VB.Format(τc許容, "0.00")

            If SW_TAU0 = 1 Then
                Lblτ0扶.Text = VB.Format(τ0許容, "0.00")
            End If
        Else
        End If

        ' GNo 0 and 1 fill the same four columns from LB.comp検討前壁. The only difference is that GNo
        ' 1 reads the 海-suffixed members of enm検討前壁 instead of the unsuffixed ones.
        If GNo = 0 Or GNo = 1 Then
            '       左右擁壁
            For i As Integer = 0 To Ncol - 1
                ' A column is filled unless LB.検討前壁(i) equals exactly 1.0E-10; only that exact
                ' value empties the column. Zero or 1.0E-11, for example, still fill it.
                If LB.検討前壁(i) <> 1.0E-10 Then
                    If GNo = 0 Then
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfモーメント)
                        ' Row layout shared by groups 0 to 5: rows 0–1 are forces (three
                        ' decimals), rows 2–5 are dimensions (one decimal), rows 6–7 two decimals,
                        ' rows 8–10 five decimals, and rows 11–14 are stresses checked against the
                        ' allowables.
                        Grid.Rows(0).Cells(i).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfせん断力)
                        Grid.Rows(1).Cells(i).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf単位巾)
                        Grid.Rows(2).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf版厚)
                        Grid.Rows(3).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfかぶり)
                        Grid.Rows(4).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf有効高)
                        Grid.Rows(5).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf断面積)
                        Grid.Rows(6).Cells(i).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf周長)
                        Grid.Rows(7).Cells(i).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf鉄筋比)
                        Grid.Rows(8).Cells(i).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf中立軸比)
                        Grid.Rows(9).Cells(i).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfj)
                        Grid.Rows(10).Cells(i).Value = VB.Format(応力, "0.00000")

                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfσs)
                        ' Blue when at or below the allowable, so equality passes. With an
                        ' allowable of 180.0, a value of 180.0 is blue and 180.1 is red. In this
                        ' group a zero or negative stress is also blue, unlike groups 4 to 6.
                        Grid.Rows(11).Cells(i).Value = VB.Format(応力, "0.0")
                        If 応力 <= σs許容 Then
                            Grid.Rows(11).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(11).Cells(i).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfσc)
                        Grid.Rows(12).Cells(i).Value = VB.Format(応力, "0.0")
                        If 応力 <= σc許容 Then
                            Grid.Rows(12).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(12).Cells(i).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfτc)
                        Grid.Rows(13).Cells(i).Value = VB.Format(応力, "0.00")
                        If 応力 <= τc許容 Then
                            Grid.Rows(13).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(13).Cells(i).Style.ForeColor = Color.Red
                        End If
                        ' Row 14 is written only when SW_TAU0 = 1. Otherwise it keeps its previous
                        ' text and colour.
                        If SW_TAU0 = 1 Then
                            応力 = LB.comp検討前壁(i, enm検討前壁.ekfτ0)
                            Grid.Rows(14).Cells(i).Value = VB.Format(応力, "0.00")
                            If 応力 <= τ0許容 Then
                                Grid.Rows(14).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(14).Cells(i).Style.ForeColor = Color.Red
                            End If
                        End If
                    Else
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfモーメント海)
                        Grid.Rows(0).Cells(i).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfせん断力海)
                        Grid.Rows(1).Cells(i).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf単位巾海)
                        Grid.Rows(2).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf版厚海)
                        Grid.Rows(3).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfかぶり海)
                        Grid.Rows(4).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf有効高海)
                        Grid.Rows(5).Cells(i).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf断面積海)
                        Grid.Rows(6).Cells(i).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf周長海)
                        Grid.Rows(7).Cells(i).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf鉄筋比海)
                        Grid.Rows(8).Cells(i).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekf中立軸比海)
                        Grid.Rows(9).Cells(i).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfj海)
                        Grid.Rows(10).Cells(i).Value = VB.Format(応力, "0.00000")

                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfσs海)
                        Grid.Rows(11).Cells(i).Value = VB.Format(応力, "0.0")
                        If 応力 <= σs許容 Then
                            Grid.Rows(11).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(11).Cells(i).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfσc海)
                        Grid.Rows(12).Cells(i).Value = VB.Format(応力, "0.0")
                        If 応力 <= σc許容 Then
                            Grid.Rows(12).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(12).Cells(i).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討前壁(i, enm検討前壁.ekfτc海)
                        Grid.Rows(13).Cells(i).Value = VB.Format(応力, "0.00")
                        If 応力 <= τc許容 Then
                            Grid.Rows(13).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(13).Cells(i).Style.ForeColor = Color.Red
                        End If
                        ' Same τ0 switch as above, so group 0 and group 1 show or hide row 14
                        ' alike.
                        If SW_TAU0 = 1 Then
                            応力 = LB.comp検討前壁(i, enm検討前壁.ekfτ0海)
                            Grid.Rows(14).Cells(i).Value = VB.Format(応力, "0.00")
                            If 応力 <= τ0許容 Then
                                Grid.Rows(14).Cells(i).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(14).Cells(i).Style.ForeColor = Color.Red
                            End If
                        End If

                    End If  'If GNo
                Else
                    ' The empty column is cleared over every grid row and reset to black. This
                    ' stops a red or blue from an earlier call lingering on a blank column.
                    For r As Integer = 0 To Grid.RowCount - 1
                        Grid.Rows(r).Cells(i).Value = ""
                        Grid.Rows(r).Cells(i).Style.ForeColor = Color.Black
                    Next
                End If
            Next i
            ' Ends the method after the wall columns; none of the later branches run for GNo 0 or
            ' 1.
            Return
        ElseIf GNo = 2 Or GNo = 3 Then

            ' Next grid column to write. It advances only when a case is actually written, so
            ' shown cases pack to the left with no gap.
            Dim ColCnt As Integer = 0

            '   初期画面の再設定
            For j As Integer = 0 To 2
                ' Columns 0 to 2 are cleared first. When a case is skipped, one fewer column is
                ' written, and without this step the last column would keep values from an earlier
                ' call.
                For ir As Integer = 0 To Grid.RowCount - 1
                    Grid.Rows(ir).Cells(j).Value = ""
                    Grid.Rows(ir).Cells(j).Style.ForeColor = Color.Black
                Next ir
            Next j

            ' i runs 1 to 3 as a one-based index into LB.comp検討底版, unlike the zero-based wall and
            ' buttress loops.
            For i As Integer = 1 To Ncol
                ' Case 2 is skipped when LB.検討底版 = 0; cases 1 and 3 are always shown. Trace with
                ' 検討底版 = 0: i=1 writes column 0 (ColCnt becomes 1); i=2 blanks column 1 with
                ' ColCnt staying 1; i=3 writes column 1 (ColCnt becomes 2); column 2 stays blank
                ' from the clearing.
                If LB.検討底版 <> 0 OrElse i <> 2 Then
                    ' GNo 2 reads the unsuffixed members and GNo 3 the 海 ones. LB.comp検討底版 is
                    ' indexed with enm検討前壁 members, so it shares the wall's item layout.
                    If GNo = 2 Then
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfモーメント)
                        Grid.Rows(0).Cells(ColCnt).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfせん断力)
                        Grid.Rows(1).Cells(ColCnt).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf単位巾)
                        Grid.Rows(2).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf版厚)
                        Grid.Rows(3).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfかぶり)
                        Grid.Rows(4).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf有効高)
                        Grid.Rows(5).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf断面積)
                        Grid.Rows(6).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf周長)
                        Grid.Rows(7).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf鉄筋比)
                        Grid.Rows(8).Cells(ColCnt).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf中立軸比)
                        Grid.Rows(9).Cells(ColCnt).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfj)
                        Grid.Rows(10).Cells(ColCnt).Value = VB.Format(応力, "0.00000")

                        応力 = LB.comp検討底版(i, enm検討前壁.ekfσs)
                        Grid.Rows(11).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        ' Same blue/red rule as the walls: passing means at or below the
                        ' allowable, with no check for positive values.
                        If 応力 <= σs許容 Then
                            Grid.Rows(11).Cells(ColCnt).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(11).Cells(ColCnt).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfσc)
                        Grid.Rows(12).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        If 応力 <= σc許容 Then
                            Grid.Rows(12).Cells(ColCnt).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(12).Cells(ColCnt).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfτc)
                        Grid.Rows(13).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                        If 応力 <= τc許容 Then
                            Grid.Rows(13).Cells(ColCnt).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(13).Cells(ColCnt).Style.ForeColor = Color.Red
                        End If
                        ' Row 14 again depends on SW_TAU0.
                        If SW_TAU0 = 1 Then
                            応力 = LB.comp検討底版(i, enm検討前壁.ekfτ0)
                            Grid.Rows(14).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                            If 応力 <= τ0許容 Then
                                Grid.Rows(14).Cells(ColCnt).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(14).Cells(ColCnt).Style.ForeColor = Color.Red
                            End If
                        End If
                        ' Counts this case as written so the next shown case lands one column to
                        ' the right.
                        ColCnt += 1
                    Else
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfモーメント海)
                        Grid.Rows(0).Cells(ColCnt).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfせん断力海)
                        Grid.Rows(1).Cells(ColCnt).Value = VB.Format(応力, "0.000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf単位巾海)
                        Grid.Rows(2).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf版厚海)
                        Grid.Rows(3).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfかぶり海)
                        Grid.Rows(4).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf有効高海)
                        Grid.Rows(5).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf断面積海)
                        Grid.Rows(6).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf周長海)
                        Grid.Rows(7).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf鉄筋比海)
                        Grid.Rows(8).Cells(ColCnt).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekf中立軸比海)
                        Grid.Rows(9).Cells(ColCnt).Value = VB.Format(応力, "0.00000")
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfj海)
                        Grid.Rows(10).Cells(ColCnt).Value = VB.Format(応力, "0.00000")

                        応力 = LB.comp検討底版(i, enm検討前壁.ekfσs海)
                        Grid.Rows(11).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        If 応力 <= σs許容 Then
                            Grid.Rows(11).Cells(ColCnt).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(11).Cells(ColCnt).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfσc海)
                        Grid.Rows(12).Cells(ColCnt).Value = VB.Format(応力, "0.0")
                        If 応力 <= σc許容 Then
                            Grid.Rows(12).Cells(ColCnt).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(12).Cells(ColCnt).Style.ForeColor = Color.Red
                        End If
                        応力 = LB.comp検討底版(i, enm検討前壁.ekfτc海)
                        Grid.Rows(13).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                        If 応力 <= τc許容 Then
                            Grid.Rows(13).Cells(ColCnt).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(13).Cells(ColCnt).Style.ForeColor = Color.Red
                        End If
                        If SW_TAU0 = 1 Then
                            応力 = LB.comp検討底版(i, enm検討前壁.ekfτ0海)
                            Grid.Rows(14).Cells(ColCnt).Value = VB.Format(応力, "0.00")
                            If 応力 <= τ0許容 Then
                                Grid.Rows(14).Cells(ColCnt).Style.ForeColor = Color.Blue
                            Else
                                Grid.Rows(14).Cells(ColCnt).Style.ForeColor = Color.Red
                            End If
                        End If
                        ColCnt += 1
                    End If  'If GNo
                Else
                    ' This blanks the column the next shown case will overwrite. When the skipped
                    ' case is the last one read, that column simply stays empty.
                    For r As Integer = 0 To Grid.RowCount - 1
                        Grid.Rows(r).Cells(ColCnt).Value = ""
                        Grid.Rows(r).Cells(ColCnt).Style.ForeColor = Color.Black
                    Next
                End If
            Next i

            Return

        ElseIf GNo = 4 Then
            ' Selects the dual-value display. It is true only when LB.形状種類 = 0 and LB.FcgSsw = 1.
            Dim t As Boolean

            If LB.形状種類 = 0 And LB.FcgSsw = 1 Then
                t = True
            Else
                t = False
            End If

            '       曲線施工対応、2016/08/01
            Dim daiS As String
            '       曲線施工対応、2016/08/01
            応力 = LB.comp検討フーチング(enm検討フーチング.ekmモーメント)
            ' The footing has a single result, written to column 0 of each row.
            Grid.Rows(0).Cells(0).Value = VB.Format(応力, "0.000")

            応力 = LB.comp検討フーチング(enm検討フーチング.ekmせん断力)
            Grid.Rows(1).Cells(0).Value = VB.Format(応力, "0.000")

            応力 = LB.comp検討フーチング(enm検討フーチング.ekm単位巾)
            ' Unit width is shown with no decimals here, unlike "0.0" in the other groups.
            Grid.Rows(2).Cells(0).Value = VB.Format(応力, "0")

            ' When t is False, row 3 shows only the corrected thickness.
            If t = False Then
                '       0726 形状によっては補正してない値がある。そこをV63より補正
                応力 = LB.comp検討フーチング(enm検討フーチング.ekm版厚補正後)
                Grid.Rows(3).Cells(0).Value = VB.Format(応力, "0.0")
                '       曲線施工対応、2016/08/01
            Else
                応力 = LB.comp検討フーチング(enm検討フーチング.ekm版厚補正後)
                ' Row 3 becomes a text pair of the main value and the ekmhS value. For example,
                ' 60.0 and 55.0 give "60.0 (55.0)".
                daiS = VB.Format(応力, "0.0")
                応力 = LB.comp検討フーチング(enm検討フーチング.ekmhS)
                daiS = daiS & " (" & VB.Format(応力, "0.0") & ")"
                Grid.Rows(3).Cells(0).Value = daiS
                '       曲線施工対応、2016/08/01
            End If

            応力 = LB.comp検討フーチング(enm検討フーチング.ekmかぶり)
            Grid.Rows(4).Cells(0).Value = VB.Format(応力, "0.0")

            ' Effective height follows the same pattern, pairing ekm有効高 with ekmdS when t is True.
            If t = False Then
                応力 = LB.comp検討フーチング(enm検討フーチング.ekm有効高)
                Grid.Rows(5).Cells(0).Value = VB.Format(応力, "0.0")
            Else
                応力 = LB.comp検討フーチング(enm検討フーチング.ekm有効高)
                daiS = VB.Format(応力, "0.0")
                応力 = LB.comp検討フーチング(enm検討フーチング.ekmdS)
                daiS = daiS & " (" & VB.Format(応力, "0.0") & ")"
                Grid.Rows(5).Cells(0).Value = daiS
            End If

            応力 = LB.comp検討フーチング(enm検討フーチング.ekm断面積)
            Grid.Rows(6).Cells(0).Value = VB.Format(応力, "0.00")

            応力 = LB.comp検討フーチング(enm検討フーチング.ekm周長)
            Grid.Rows(7).Cells(0).Value = VB.Format(応力, "0.00")

            ' Rows 8 to 10 show single values when t is False.
            If t = False Then
                応力 = LB.comp検討フーチング(enm検討フーチング.ekm鉄筋比)
                Grid.Rows(8).Cells(0).Value = VB.Format(応力, "0.00000")

                応力 = LB.comp検討フーチング(enm検討フーチング.ekm中立軸比)
                Grid.Rows(9).Cells(0).Value = VB.Format(応力, "0.00000")

                応力 = LB.comp検討フーチング(enm検討フーチング.ekmj)
                Grid.Rows(10).Cells(0).Value = VB.Format(応力, "0.00000")
            Else
                Dim daiU As String

                応力 = LB.comp検討フーチング(enm検討フーチング.ekm鉄筋比)
                daiU = VB.Format(応力, "0.00000")
                応力 = LB.comp検討フーチング(enm検討フーチング.ekmpS)

                ' Only the bracketed secondary values in rows 8 to 10 go through ValToStr, with
                ' format "0.00000" and 7; the main values use VB.Format.
                daiU = daiU & " (" & ValToStr(応力, "0.00000", 7) & ")"
                Grid.Rows(8).Cells(0).Value = daiU

                応力 = LB.comp検討フーチング(enm検討フーチング.ekm中立軸比)
                daiU = VB.Format(応力, "0.00000")
                応力 = LB.comp検討フーチング(enm検討フーチング.ekmkS)
                daiU = daiU & " (" & ValToStr(応力, "0.00000", 7) & ")"
                Grid.Rows(9).Cells(0).Value = daiU

                応力 = LB.comp検討フーチング(enm検討フーチング.ekmj)
                daiU = VB.Format(応力, "0.00000")
                応力 = LB.comp検討フーチング(enm検討フーチング.ekmjS)
                daiU = daiU & " (" & ValToStr(応力, "0.00000", 7) & ")"
                Grid.Rows(10).Cells(0).Value = daiU
            End If

            Dim daiJ As Double

            ' j is read again from LB whatever t is. It is used only for the τc colour below.
            daiJ = LB.comp検討フーチング(enm検討フーチング.ekmj)

            応力 = LB.comp検討フーチング(enm検討フーチング.ekmσs)
            Grid.Rows(11).Cells(0).Value = VB.Format(応力, "0.0")
            ' Passing needs both the value at or below the allowable and a value above zero. With
            ' an allowable of 180.0, a value of 150.0 is blue, while 0 is red.
            If 応力 <= σs許容 And 応力 > 0 Then
                Grid.Rows(11).Cells(0).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(11).Cells(0).Style.ForeColor = Color.Red
            End If
            応力 = LB.comp検討フーチング(enm検討フーチング.ekmσc)
            Grid.Rows(12).Cells(0).Value = VB.Format(応力, "0.0")
            If 応力 <= σc許容 And 応力 > 0 Then
                Grid.Rows(12).Cells(0).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(12).Cells(0).Style.ForeColor = Color.Red
            End If
            応力 = LB.comp検討フーチング(enm検討フーチング.ekmτc)
            Grid.Rows(13).Cells(0).Value = VB.Format(応力, "0.00")
            ' τc uses j < 1 in place of the positivity test. For example, τc 0.30 against an
            ' allowable of 0.39 is blue only while j is below 1; j = 1.0 makes it red.
            If 応力 <= τc許容 And daiJ < 1 Then
                Grid.Rows(13).Cells(0).Style.ForeColor = Color.Blue
            Else
                Grid.Rows(13).Cells(0).Style.ForeColor = Color.Red
            End If
            ' Row 14 is written only when SW_TAU0 = 1, and then needs a positive value at or below
            ' the τ0 allowable.
            If SW_TAU0 = 1 Then
                応力 = LB.comp検討フーチング(enm検討フーチング.ekmτ0)
                Grid.Rows(14).Cells(0).Value = VB.Format(応力, "0.00")
                If 応力 <= τ0許容 And 応力 > 0 Then
                    Grid.Rows(14).Cells(0).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(14).Cells(0).Style.ForeColor = Color.Red
                End If
            End If

            Return

        ElseIf GNo = 5 Then
            ' Compute05 runs every time this branch is entered, before any read of LB.comp検討扶壁.
            ' The values shown are those present after that call.
            basComp05.Compute05()                '### 2015.08.02 No.22の計算書変更
            ' Up to three buttress columns, indexed from 0.
            For i As Integer = 0 To (3 - 1)
                ' Columns at or beyond LB.検討扶壁数 are neither written nor cleared, so they keep what
                ' they held. For example, with 検討扶壁数 = 2, columns 0 and 1 are filled and column 2
                ' is left untouched.
                If i < LB.検討扶壁数 Then
                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcモーメント)
                    Dim txt As String = VB.Format(応力, "0.000")
                    Grid.Rows(0).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcせん断力)
                    txt = VB.Format(応力, "0.000")
                    Grid.Rows(1).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekc単位巾)
                    txt = VB.Format(応力, "0.0")
                    Grid.Rows(2).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekc版厚)
                    txt = VB.Format(応力, "0.0")
                    Grid.Rows(3).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcかぶり)
                    txt = VB.Format(応力, "0.0")
                    Grid.Rows(4).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekc有効高)
                    txt = VB.Format(応力, "0.0")
                    Grid.Rows(5).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekc断面積)
                    txt = VB.Format(応力, "0.00")
                    Grid.Rows(6).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekc周長)
                    txt = VB.Format(応力, "0.00")
                    Grid.Rows(7).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekc鉄筋比)
                    txt = VB.Format(応力, "0.00000")
                    Grid.Rows(8).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekc中立軸比)
                    txt = VB.Format(応力, "0.00000")
                    Grid.Rows(9).Cells(i).Value = txt

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcj)
                    txt = VB.Format(応力, "0.00000")
                    Grid.Rows(10).Cells(i).Value = txt

                    ' Copies this column's j straight after it is read. This must stay before 応力
                    ' is reused, because it drives the τc colour in row 13.
                    Dim daiJ As Double = 応力

                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcσs)
                    txt = VB.Format(応力, "0.0")
                    Grid.Rows(11).Cells(i).Value = txt
                    ' Same positivity requirement as the footing: zero or negative stresses show
                    ' red.
                    If 応力 <= σs許容 And 応力 > 0 Then
                        Grid.Rows(11).Cells(i).Style.ForeColor = Color.Blue
                    Else
                        Grid.Rows(11).Cells(i).Style.ForeColor = Color.Red
                    End If
                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcσc)
                    txt = VB.Format(応力, "0.0")
                    Grid.Rows(12).Cells(i).Value = txt
                    If 応力 <= σc許容 And 応力 > 0 Then
                        Grid.Rows(12).Cells(i).Style.ForeColor = Color.Blue
                    Else
                        Grid.Rows(12).Cells(i).Style.ForeColor = Color.Red
                    End If
                    応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcτc)
                    txt = VB.Format(応力, "0.00")
                    Grid.Rows(13).Cells(i).Value = txt
                    ' τc passes only when it is at or below the index-7 allowable and this
                    ' column's j is below 1.
                    If 応力 <= τc許容 And daiJ < 1 Then
                        Grid.Rows(13).Cells(i).Style.ForeColor = Color.Blue
                    Else
                        Grid.Rows(13).Cells(i).Style.ForeColor = Color.Red
                    End If

                    ' Row 14 depends on SW_TAU0, with a positive value required to pass.
                    If SW_TAU0 = 1 Then
                        応力 = LB.comp検討扶壁(i, enm検討扶壁.ekcτ0)
                        txt = VB.Format(応力, "0.00")
                        Grid.Rows(14).Cells(i).Value = txt
                        If 応力 <= τ0許容 And 応力 > 0 Then
                            Grid.Rows(14).Cells(i).Style.ForeColor = Color.Blue
                        Else
                            Grid.Rows(14).Cells(i).Style.ForeColor = Color.Red
                        End If
                    End If
                End If
            Next i

            Return

        ElseIf GNo = 6 Then
            σs許容 = LB.許容応力度(4)
            Dim txt As String = VB.Format(σs許容, "0.0")

            For i As Integer = 0 To 1
                Grid.Rows(3).Cells(i).Value = txt
                Grid.Rows(9).Cells(i).Value = txt
            Next i

            ' Per column, rows 0–2 hold forces and rows 4–8 hold steel quantities; rows 3 and 9
            ' were filled above.
            For i As Integer = 0 To (2 - 1)
                応力 = LB.comp検討抜出(i, enm検討抜出.enk作用力)
                txt = VB.Format(応力, "0.000")
                Grid.Rows(0).Cells(i).Value = txt

                応力 = LB.comp検討抜出(i, enm検討抜出.enk作用巾)
                txt = VB.Format(応力, "0.000")
                Grid.Rows(1).Cells(i).Value = txt

                応力 = LB.comp検討抜出(i, enm検討抜出.enk抜出力)
                txt = VB.Format(応力, "0.000")
                Grid.Rows(2).Cells(i).Value = txt

                応力 = LB.comp検討抜出(i, enm検討抜出.enk必要鉄筋量)
                txt = VB.Format(応力, "0.00")
                Grid.Rows(4).Cells(i).Value = txt

                応力 = LB.comp検討抜出(i, enm検討抜出.enk列数)
                ' Counts are formatted with "0", which rounds, so 3.6 shows as "4".
                txt = VB.Format(応力, "0")
                Grid.Rows(5).Cells(i).Value = txt

                応力 = LB.comp検討抜出(i, enm検討抜出.enk本数)
                txt = VB.Format(応力, "0")
                Grid.Rows(6).Cells(i).Value = txt

                応力 = LB.comp検討抜出(i, enm検討抜出.enk鉄筋量)
                txt = VB.Format(応力, "0.00")
                Grid.Rows(7).Cells(i).Value = txt

                応力 = LB.comp検討抜出(i, enm検討抜出.enk鉄筋応力度)
                txt = VB.Format(応力, "0.0")
                Grid.Rows(8).Cells(i).Value = txt
                ' Steel stress passes only when it is positive and at or below the σs allowable.
                If 応力 <= σs許容 And 応力 > 0 Then
                    Grid.Rows(8).Cells(i).Style.ForeColor = Color.Blue
                Else
                    Grid.Rows(8).Cells(i).Style.ForeColor = Color.Red
                End If
            Next

        End If


    End Sub
#End Region
End Class
