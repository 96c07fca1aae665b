' Handles frmMain events for rebar input on the design tabs, report creation and printing, help,
' license and update menus, and status-bar input hints. Rebar edits are written into the store for
' the active design method (Kje for limit-state pull-out, LB for allowable stress), ignored when
' the value is unchanged, and followed by a recomputation and redraw of the matching check grid.
' Report creation first copies screen values into LB through SetBlockInfo, validates them with
' ChkErrorData, deletes old .PDT output, then runs the allowable-stress prints or, for the
' limit-state method, every member computation before the G prints. Printing and updating start
' external programs and wait for them to exit. OldGNo, the rebar tab last opened, gates the edit
' handlers and the design-method switch.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Limit-state pull-out rebar edits: the pitch boxes fire on LostFocus and the type combos on
    ''' SelectedIndexChanged, so a single handler serves all four controls.
    ''' </summary>
    Private Sub 抜け出し鉄筋編集限界_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Txtピッチ断1前壁と扶壁限界.LostFocus, Cmb種1前壁と扶壁限界.SelectedIndexChanged, Txtピッチ断1底版と扶壁限界.LostFocus, Cmb種1底版と扶壁限界.SelectedIndexChanged
        ' OldGNo is -1 while the form is being filled from data, so control changes made by
        ' loading are not treated as user edits.
        If OldGNo = -1 Then Return

        Dim Tex As String
        Dim tSel As Integer = -1, tTex As Double
        Dim KjNo, kasyoNO As Integer

        ' KjNo separates the two kinds of input (0 = pitch text, 1 = rebar type index), and
        ' kasyoNO selects the location, 0 for the front wall and buttress controls and 1 for the
        ' base slab and buttress controls.
        If sender.name = Txtピッチ断1前壁と扶壁限界.Name Or sender.name = Txtピッチ断1底版と扶壁限界.Name Then
            KjNo = 0
            ' Val returns 0 for non-numeric text, so an empty or invalid pitch box is stored as a
            ' rounded 0.
            tTex = Marume.funMarume(Val(sender.text), 1.0, 0)
            If sender.name = Txtピッチ断1前壁と扶壁限界.Name Then
                kasyoNO = 0
            Else
                kasyoNO = 1
            End If
        Else
            KjNo = 1
            tSel = sender.SelectedIndex
            If sender.name = Cmb種1前壁と扶壁限界.Name Then
                kasyoNO = 0
            Else
                kasyoNO = 1
            End If
        End If

        If KjNo = 1 Then
            ' Leaving the method when the stored value already matches avoids recomputing and
            ' redrawing the grid each time the box merely loses focus.
            If Kje.Tk1(kasyoNO) = tSel Then Exit Sub
            Kje.Tk1(kasyoNO) = tSel
        Else
            If Kje.Tp1(kasyoNO) = tTex Then Exit Sub
            Kje.Tp1(kasyoNO) = tTex
        End If

        ' CompNud_Nuk must run before Set_Grid_限界抜け出し so that the grid shows results based on the
        ' value just stored.
        CompNud_Nuk()
        Dim i As Integer = AeC_GRID限界抜け出し.maxVRow

        Set_Grid_限界抜け出し()
    End Sub

    ' 許容応力度法の抜け出し（GNo 6）。値は LB に入れ、照査表を詰め直す
    Private Sub 抜け出し鉄筋編集許容_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Txtピッチ断1前壁と扶壁許容.LostFocus, Cmb種1前壁と扶壁許容.SelectedIndexChanged, Txtピッチ断1底版と扶壁許容.LostFocus, Cmb種1底版と扶壁許容.SelectedIndexChanged
        ' Only acts on tab 6 under the allowable stress method (設計手法 = 0); in every other state
        ' the edit is not stored.
        If OldGNo <> 6 Or LB.設計手法 <> 0 Then Return

        Dim tDat As Integer
        Dim kasyoNO As Integer = 0
        ' Location defaults to 0 (front wall side) and switches to 1 only for the two base slab
        ' controls.
        If sender.name = Txtピッチ断1底版と扶壁許容.Name Or sender.name = Cmb種1底版と扶壁許容.Name Then kasyoNO = 1

        ' The sender's type tells the pitch box apart from the type combo; tDat is an Integer, so
        ' the rounded pitch is kept as a whole number.
        If TypeOf sender Is TextBox Then
            tDat = Marume.funMarume(Val(sender.text), 1.0, 0)
            If LB.抜出鉄筋ピッチ(kasyoNO) = tDat Then Exit Sub
            LB.抜出鉄筋ピッチ(kasyoNO) = tDat
        Else
            tDat = sender.SelectedIndex
            ' The rebar type is kept in column 0 of 抜出鉄筋種別 for the chosen location.
            If LB.抜出鉄筋種別(kasyoNO, 0) = tDat Then Exit Sub
            LB.抜出鉄筋種別(kasyoNO, 0) = tDat
        End If

        Set_Grid_許容(6, AeC_GRID許容抜け出し)
    End Sub

    ''' <summary>
    ''' Loads the rebar controls of tab GNo from the stored data and enables only those that apply:
    ''' 0 and 1 use four front wall sections, 2 and 3 three base slab sections, 4 a single section,
    ''' and 5 sections A to C with three rows each.
    ''' </summary>
    Private Sub Set配筋(ByVal GNo As Integer)
        Dim i, kg As Integer

		' Arrays hold up to four controls; slots left unassigned for a tab remain Nothing, which
		' ends the disabling loop below.
		Dim Cmb(3) As ComboBox
		Dim Cmb2(3) As ComboBox
		Dim Cmb3(3) As ComboBox
		Dim Tbx(3) As TextBox
		Dim Tbx2(3) As TextBox
		Dim Tbx3(3) As TextBox


		If (GNo = 0) Or (GNo = 1) Then
			kg = 4
			Cmb(0) = Cmb種1断1前 : Cmb(1) = Cmb種1断2前
			Cmb(2) = Cmb種1断3前 : Cmb(3) = Cmb種1断4前
			Cmb2(0) = Cmb種2断1前 : Cmb2(1) = Cmb種2断2前
			Cmb2(2) = Cmb種2断3前 : Cmb2(3) = Cmb種2断4前

			Tbx(0) = Txtピッチ断1前 : Tbx(1) = Txtピッチ断2前
			Tbx(2) = Txtピッチ断3前 : Tbx(3) = Txtピッチ断4前
		ElseIf (GNo = 2) Or (GNo = 3) Then
			kg = 3
			Cmb(0) = Cmb種1断1底 : Cmb(1) = Cmb種1断2底 : Cmb(2) = Cmb種1断3底
			Cmb2(0) = Cmb種2断1底 : Cmb2(1) = Cmb種2断2底 : Cmb2(2) = Cmb種2断3底

			Tbx(0) = Txtピッチ断1底 : Tbx(1) = Txtピッチ断2底 : Tbx(2) = Txtピッチ断3底
		ElseIf GNo = 4 Then
			kg = 1
			Cmb(0) = Cmb種1断1フ
			Cmb2(0) = Cmb種2断1フ

			Tbx(0) = Txtピッチ断1フ
		ElseIf GNo = 5 Then
			Cmb(0) = Cmb種1断A : Cmb(1) = Cmb種1断B : Cmb(2) = Cmb種1断C
			Cmb2(0) = Cmb種2断A : Cmb2(1) = Cmb種2断B : Cmb2(2) = Cmb種2断C
			Cmb3(0) = Cmb種3断A : Cmb3(1) = Cmb種3断B : Cmb3(2) = Cmb種3断C

			Tbx(0) = Txt本1断A : Tbx(1) = Txt本1断B : Tbx(2) = Txt本1断C
			Tbx2(0) = Txt本2断A : Tbx2(1) = Txt本2断B : Tbx2(2) = Txt本2断C
			Tbx3(0) = Txt本3断A : Tbx3(1) = Txt本3断B : Tbx3(2) = Txt本3断C
		End If

		' Every assigned row is disabled first, so the filling step decides which rows become
		' editable; for a GNo outside 0 to 5, Cmb(0) is Nothing and nothing changes.
		For i = 0 To 3
			If Cmb(i) Is Nothing Then Exit For
			Cmb(i).Enabled = False
			Cmb2(i).Enabled = False

			Tbx(i).Enabled = False

		Next

		If (GNo = 0) Or (GNo = 1) Then
			For i = 0 To kg - 1
				' Only front wall sections whose 検討前壁 flag is set get values and become editable;
				' GNo itself selects the column of Kja.
				If (LB.mvar検討前壁(i).Flg) Then
					Cmb(i).SelectedIndex = Kja.Tk1(i, GNo)
					Cmb2(i).SelectedIndex = Kja.Tk2(i, GNo)
					Tbx(i).Text = Kja.Tpt(i, GNo)

					Cmb(i).Enabled = True
					Cmb2(i).Enabled = True

					Tbx(i).Enabled = True
				End If
			Next i
		ElseIf (GNo = 2) Or (GNo = 3) Then
			For i = 0 To kg - 1
				' The third base slab section (index 2) is skipped when 検討底版 is 0, and GNo - 2
				' maps tabs 2 and 3 to columns 0 and 1 of Kjb.
				If (i = 2 And LB.検討底版 = 0) Then
				Else
					Cmb(i).SelectedIndex = Kjb.Tk1(i, GNo - 2)
					Cmb2(i).SelectedIndex = Kjb.Tk2(i, GNo - 2)

					Tbx(i).Text = Kjb.Tpt(i, GNo - 2)

					Cmb(i).Enabled = True
					Cmb2(i).Enabled = True

					Tbx(i).Enabled = True
				End If
			Next i
		ElseIf (GNo = 4) Then
			Cmb(0).SelectedIndex = Kjc.Tk1
			Cmb2(0).SelectedIndex = Kjc.Tk2

			Tbx(0).Text = Kjc.Tpt

			Cmb(0).Enabled = True
			Cmb2(0).Enabled = True

			Tbx(0).Enabled = True
		ElseIf (GNo = 5) Then
			For i = 0 To 2
				' Under the allowable stress method the values come from LB's 扶壁 arrays, and under
				' the limit-state method from Kjd, so switching method shows a separate set of
				' inputs.
				If (LB.設計手法 = 0) Then
					Cmb(i).SelectedIndex = LB.扶壁鉄筋種別(i, 0)
					Cmb2(i).SelectedIndex = LB.扶壁鉄筋種別(i, 1)
					Cmb3(i).SelectedIndex = LB.扶壁鉄筋種別(i, 2)

					Tbx(i).Text = LB.扶壁鉄筋本数(i, 0)
					Tbx2(i).Text = LB.扶壁鉄筋本数(i, 1)
					Tbx3(i).Text = LB.扶壁鉄筋本数(i, 2)
				Else
					Cmb(i).SelectedIndex = Kjd.Tk1(i)
					Cmb2(i).SelectedIndex = Kjd.Tk2(i)
					Cmb3(i).SelectedIndex = Kjd.Tk3(i)

					Tbx(i).Text = Kjd.Tpt1(i)
					Tbx2(i).Text = Kjd.Tpt2(i)
					Tbx3(i).Text = Kjd.Tpt3(i)
				End If

				Cmb(i).Enabled = True
				Cmb2(i).Enabled = True


				Tbx(i).Enabled = True
			Next i
		End If

	End Sub

	Private Sub 計算帳票作成ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 計算帳票作成ToolStripMenuItem.Click, ToolStripButton4.Click
		' SetBlockInfo must run first so that ChkErrorData and every print routine see the values
		' currently on screen.
		SetBlockInfo()

		If ChkErrorData() = -1 Then Exit Sub

		' Old .PDT files are deleted so the viewer only lists output from this run; when none
		' exist, Kill is not called.
		If Dir(APPPATH & "\Print\*.PDT") <> "" Then
			Kill(APPPATH & "\Print\*.PDT")
		End If

		If (LB.設計手法 = 0) Then
			Print01()
			Print02()
			Print03()
			' Print04 runs only for 形状種類 0 and 1, the same shapes whose footing dimensions
			' ChkErrorData requires.
			If (LB.形状種類 < 2) Then
				Print04()
			End If
			Print05()
			Print06()
			Print07()
			Print08()
			Print09()
		Else
			' Under the limit-state method, each member's results are recomputed here, before the
			' G prints, so they reflect current input; Print01 and Print07 to Print09 are shared
			' by both methods.
			Set_Zairyou()
			CompKja_Mae()
			CompMud_Mae()
			CompW_Mae()
			CompVcd_Mae()
			CompKja_Tei()
			CompMud_Tei()
			CompW_Tei()
			CompVcd_Tei()
			If (LB.形状種類 < 2) Then
				CompKja_Fuc()
				CompMud_Fuc()
				CompW_Fuc()
				CompVcd_Fuc()
			End If
			CompKja_Fhk()
			CompMud_Fhk()
			CompW_Fhk()
			CompVcd_Fhk()
			CompKja_Nuk()
			CompNud_Nuk()

			Print01()
			Print02G()
			Print03G()
			If (LB.形状種類 < 2) Then
				Print04G()
			End If
			Print05G()
			Print06G()
			Print07()
			Print08()
			Print09()
		End If
	End Sub

	Public Sub GetBlockInfo()
		SetValue()
	End Sub

	Public Sub SetBlockInfo()
		GetValue()

		Dim buf1, buf2, buf3 As Double
		' buf1 and buf2 give the horizontal and vertical extent left by the buttress back slope,
		' and buf3 is how far the haunch thickness exceeds the buttress back height; HnL_X scales
		' that excess by the slope. Example: buf1 = 2.0, buf2 = 4.0, buf3 = 0.5 gives HnL_X = 0.25
		' and HnL_Sw = 1.
		buf1 = mdl変数.LB(LEnum.enm寸法.esz全奥行) - mdl変数.LB(LEnum.enm寸法.eszフーチング長) - mdl変数.LB(LEnum.enm寸法.esz前壁厚) - mdl変数.LB(LEnum.enm寸法.esz扶壁頂長)
		buf2 = mdl変数.LB(LEnum.enm寸法.esz全高さ) - mdl変数.LB(LEnum.enm寸法.esz底版厚) - mdl変数.LB(LEnum.enm寸法.esz扶壁背高)
		buf3 = mdl変数.LB(LEnum.enm寸法.eszハンチ厚) - mdl変数.LB(LEnum.enm寸法.esz扶壁背高)

		' A difference of 0.00001 or less counts as no excess, which sets both HnL_X and HnL_Sw to
		' 0.
		If buf3 > 0.00001 Then
			mdl変数.HnL_X = buf1 / buf2 * buf3
			mdl変数.HnL_Sw = 1
		Else
			mdl変数.HnL_X = 0
			mdl変数.HnL_Sw = 0
		End If
	End Sub

	''' <summary>
	''' Collects every problem found into one message instead of stopping at the first, shows them
	''' together, and returns -1 on any error or 0 when all pass.
	''' </summary>
	Public Function ChkErrorData() As Integer
		Dim Msg As String
		Msg = ""

		' A value of exactly 1E-10 marks an item that was never entered; for dimensions, anything
		' below it is reported as zero or negative.
		If (LB.mvar形状標高(0) = 1E-10) Then Msg = Msg & "①:天端高が未入力です" & vbCrLf & "：【設計条件】－【設計条件(1)】" & vbCrLf
		If (LB.mvar形状標高(1) = 1E-10) Then Msg = Msg & "②:ブロック据付高が未入力です" & vbCrLf & "：【設計条件】－【設計条件(1)】" & vbCrLf
		' Backfill boundary elevations are required only when the matching soil pressure layer is
		' in use.
		If (LB.土圧B層) Then
			If (LB.mvar形状標高(3) = 1E-10) Then Msg = Msg & "④:裏込土境界線１が未入力です" & vbCrLf & "：【設計条件】－【設計条件(1)】" & vbCrLf
		End If
		If (LB.土圧C層) Then
			If (LB.mvar形状標高(4) = 1E-10) Then Msg = Msg & "⑤:裏込土境界線２が未入力です" & vbCrLf & "：【設計条件】－【設計条件(1)】" & vbCrLf
		End If

		If LB.mvar寸法全高さ = 1.0E-10 Then
			Msg = Msg & "全高さが未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		ElseIf LB.mvar寸法全高さ < 1.0E-10 Then
			Msg = Msg & "全高さ≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		End If
		If LB.mvar寸法全巾 = 1.0E-10 Then
			Msg = Msg & "全幅が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		ElseIf LB.mvar寸法全巾 < 1.0E-10 Then
			Msg = Msg & "全幅≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		End If
		If LB.mvar寸法底版厚 = 1.0E-10 Then
			Msg = Msg & "底版厚が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		ElseIf LB.mvar寸法底版厚 < 1.0E-10 Then
			Msg = Msg & "底版厚≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		End If

		If LB.mvar寸法扶壁厚 = 1.0E-10 Then
			Msg = Msg & "扶壁厚が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		ElseIf LB.mvar寸法扶壁厚 < 1.0E-10 Then
			Msg = Msg & "扶壁厚≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		End If

		If LB.mvar寸法底版奥行 = 1.0E-10 Then
			Msg = Msg & "奥行長が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		ElseIf LB.mvar寸法底版奥行 < 1.0E-10 Then
			Msg = Msg & "奥行長≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		End If
		If LB.mvar寸法前壁厚 = 1.0E-10 Then
			Msg = Msg & "前壁厚が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		ElseIf LB.mvar寸法前壁厚 < 1.0E-10 Then
			Msg = Msg & "前壁厚≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		End If
		If LB.mvar寸法ハンチ厚 = 1.0E-10 Then
			Msg = Msg & "ハンチ厚が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		ElseIf LB.mvar寸法ハンチ厚 < 1.0E-10 Then
			Msg = Msg & "ハンチ厚≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
		End If

		If LB.形状種類 = 0 Or LB.形状種類 = 1 Then
			If LB.mvar寸法フーチング長 = 1.0E-10 Then
				Msg = Msg & "フーチング長が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
			ElseIf LB.mvar寸法フーチング長 < 1.0E-10 Then
				Msg = Msg & "フーチング長≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
			End If
			If LB.mvar寸法フーチング厚 = 1.0E-10 Then
				Msg = Msg & "フーチング厚が未入力です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
			ElseIf LB.mvar寸法フーチング厚 < 1.0E-10 Then
				Msg = Msg & "フーチング厚≦0です" & vbCrLf & "：【形状】－【形状寸法】" & vbCrLf
			End If
		End If

		' Covers are checked only when the thickness is positive. Thickness is multiplied by 100
		' before comparing, so a 0.5 thickness allows covers up to 50, and a cover of 60 is
		' reported. A cover below 0.01 counts as not entered.
		If LB.mvar寸法前壁厚 > 1.0E-10 Then
			If LB.かぶり(0) < 0.01 Then
				Msg = Msg & "前壁 外かぶりが未入力です" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			ElseIf LB.mvar寸法前壁厚 * 100 < LB.かぶり(0) Then
				Msg = Msg & "前壁 外かぶりが前壁厚を超えています" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			End If
			If LB.かぶり(1) < 0.01 Then
				Msg = Msg & "前壁 内かぶりが未入力です" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			ElseIf LB.mvar寸法前壁厚 * 100 < LB.かぶり(1) Then
				Msg = Msg & "前壁 内かぶりが前壁厚を超えています" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			End If
		End If

		If LB.mvar寸法底版厚 > 1.0E-10 Then
			If LB.かぶり(2) < 0.01 Then
				Msg = Msg & "底版 上かぶりが未入力です" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			ElseIf LB.mvar寸法底版厚 * 100 < LB.かぶり(2) Then
				Msg = Msg & "底版 上かぶりが底版厚を超えています" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			End If
			If LB.かぶり(3) < 0.01 Then
				Msg = Msg & "底版 内かぶりが未入力です" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			ElseIf LB.mvar寸法底版厚 * 100 < LB.かぶり(3) Then
				Msg = Msg & "底版 内かぶりが底版厚を超えています" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			End If
		End If

		If LB.mvar寸法扶壁厚 > 1.0E-10 Then
			If LB.かぶり(8) < 0.01 Then
				Msg = Msg & "扶壁(純かぶり)が未入力です" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			ElseIf LB.mvar寸法扶壁厚 * 100 < LB.かぶり(8) Then
				Msg = Msg & "扶壁(純かぶり)が扶壁厚を超えています" & vbCrLf & "：【設計条件】－【設計条件(3)】" & vbCrLf
			End If
		End If

		If Msg <> "" Then
			MsgBox(Msg & vbCrLf & "データを確認してください！", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "データエラー")
			Return -1
		Else
			Return 0
		End If
	End Function

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		PicMain.Refresh()
		' MdlGen_CalC のフーチングのせん断耐力：棒部材は funVcd に GbC、補強筋ありなら funVsd に GbD も（使用性は 1.1 固定）、
		' ディープビームは補強筋ありなら funVdd補強筋あり に GbD、なしなら funVdd に GbC
		Dim Msg As String = "【部材係数γb】－【せん断(補強筋なし)】" & vbCrLf & "　断面常時 " & txtGbC断面常時.Text & "　断面地震 " & txtGbC断面地震.Text & "　使用性 " & txtGbC使用性.Text & vbCrLf
		Dim MsgD As String = "補強筋ありの時" & vbCrLf & "【部材係数γb】－【せん断(補強筋あり)】" & vbCrLf & "　断面常時 " & txtGbD断面常時.Text & "　断面地震 " & txtGbD断面地震.Text
		' With the deep-beam option, the reinforced factors and their serviceability value are
		' listed first, then the unreinforced ones; otherwise the unreinforced factors come first.
		If RadioDeepBeamSw1.Checked Then
			Msg = MsgD & "　使用性 " & txtGbD使用性.Text & vbCrLf & "補強筋なしの時" & vbCrLf & Msg
		Else
			Msg = Msg & MsgD & vbCrLf
		End If
		MsgBox("フーチングのせん断耐力（" & If(RadioDeepBeamSw1.Checked, RadioDeepBeamSw1.Text, RadioDeepBeamSw0.Text) & "）に用いる部材係数γb" & vbCrLf & vbCrLf & Msg, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Button1.Text)
	End Sub
	Private Sub 帳票印刷PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帳票印刷PToolStripMenuItem.Click, ToolStripButton5.Click
		' The working directory is switched to Print so that Dir("*.PDT") and the key file copy
		' below use that folder.
		ChDrive(APPPATH + "\Print")
		ChDir(APPPATH + "\Print")
		If Dir("*.PDT") = "" Then
			MsgBox("表示する帳票がありません", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "確認")
		Else
			If System.IO.File.Exists(APPPATH + "/AECPRO.KEY") Then FileCopy(APPPATH + "\AECPRO.KEY", "AECPRO.KEY")
			Dim tTXT = ToolStripButton5.Text
			' The button caption is replaced while the viewer runs and restored once it exits.
			ToolStripButton5.Text = "テスト"

			Dim hProc As Process = Process.Start(APPPATH & "\Print\ViewAEC2007.exe", "/NotEdit /PDTOPEN")
			' Polls every 10 ms until the viewer exits, so the form stays blocked until then.
			While True
				If hProc.HasExited Then
					hProc.Close()
					hProc.Dispose()
					Exit While
				End If

				System.Threading.Thread.Sleep(10)
			End While
			ToolStripButton5.Text = tTXT
		End If
	End Sub

	Private Sub ヘルプToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ヘルプToolStripMenuItem.Click, ToolStripButton6.Click
		Dim filename As String = APPPATH & "\L型操作説明.pdf"
		Try
			' The PDF is opened through the shell file association, and any failure, such as a
			' missing file, is shown in a message box.
			Process.Start(filename)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try
	End Sub
	Private Sub よくあるご質問ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles よくあるご質問ToolStripMenuItem.Click
		' よくあるご質問についてはシフトJIS対応とする。（Unicodeは文字化けする）
		Dim filename As String = "https://www.vendor.example/products/k11/faq.htm"
		Try
			Process.Start(filename)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try
	End Sub
	Private Sub バージョン情報AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報AToolStripMenuItem.Click
		frmAbout.ShowDialog()
	End Sub
	Private Sub Btn枠外オプション_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn枠外オプション.Click
		frm枠外オプション.ShowDialog()
	End Sub
	Private Sub ライセンス認証ユーザーページToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ライセンス認証ユーザーページToolStripMenuItem.Click
		' #Ignore Im6003
		ChDrive(APPPATH)
		ChDir(APPPATH)

		Dim login As String = g_UserID
		Dim pw As String = g_UserPass

		Dim cmd As String
		Dim cmdArg As String
		cmdArg = "?imp_Login_ID=" + login + "&imp_PassWord=" + pw + "&auto"
		' When either credential is empty the query string is dropped, so the plain login page
		' opens.
		If login = "" Or pw = "" Then
			cmdArg = ""
		End If

		cmd = "https://license.vendor.example/user/login.jsp" + cmdArg
		Try
			Process.Start(cmd)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try
	End Sub

	Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
		' #Ignore Im6003

        ChDrive(APPPATH)
        ChDir(APPPATH)

        ' The first six lines of AutoVerUp.inf are skipped; the seventh line is the command that
        ' gets started.
        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        Dim cmd As String = LineInput(1)
        FileClose(1)


		Try
			Process.Start(cmd)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation)
		End Try

	End Sub
	Private Sub 最新バージョンの確認ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最新バージョンの確認ToolStripMenuItem.Click
		' #Ignore Im6003

		ChDrive(APPPATH)
		ChDir(APPPATH)

		' Outside SP_MODE -1, unsaved data is checked first, and a result of 2 abandons the
		' update.
		If SP_MODE <> -1 Then
            If IO.SaveCheck() = 2 Then Exit Sub
        End If

		Dim hProc As Process = Process.Start("AutoVerUp.exe")
		hProc.WaitForExit()

		' Exit code 3 ends the whole application at once; for code 259 the process handle is left
		' open, and for any other code it is simply released.
		If hProc.ExitCode = 0 Then
			hProc.Close()
			hProc.Dispose()
		ElseIf hProc.ExitCode = 259 Then
		ElseIf hProc.ExitCode = 3 Then
			hProc.Close()
			hProc.Dispose()

			AUTO_SW = True
			' 呼び出し元も強制終了する
			Application.Exit()
			End
		Else
			hProc.Close()
			hProc.Dispose()
		End If


	End Sub

	Private Sub 起動時に最新情報をチェックToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 起動時に最新バージョンをチェックToolStripMenuItem.Click
		' Toggles the startup version check flag and keeps the menu checkmark in step with it.
		If g_VerCheckFlag Then
			g_VerCheckFlag = False
		Else
			g_VerCheckFlag = True
		End If

		起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag
	End Sub

	Private Sub Txt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtかぶり扶壁純.GotFocus, txtかぶり扶壁有1.GotFocus, txtかぶり扶壁有2.GotFocus, txtかぶり扶壁有3.GotFocus, txt扶壁中心間隔.GotFocus, txt扶壁有効幅.GotFocus
		' Shows an input hint in the status bar for whichever cover or buttress spacing box
		' received focus.
		If sender.name = txt扶壁中心間隔.Name Then
			ToolStripStatusLabel1.Text = "使用限界状態の検討で使用する Ｃφ：鉄筋の中心間隔(cm)を入力して下さい。 0.00 を入力した場合自動計算します。"
		ElseIf sender.name = txt扶壁有効幅.Name Then
			ToolStripStatusLabel1.Text = "扶壁の有効幅 ｂ を入力して下さい。 0.0 を入力した場合自動計算します。"
		ElseIf sender.name = txtかぶり扶壁純.Name Then
			ToolStripStatusLabel1.Text = "1段目鉄筋の純かぶりを入力して下さい。使用限界状態の計算で使用します。"
		ElseIf sender.name = txtかぶり扶壁有1.Name Then
			ToolStripStatusLabel1.Text = "1段目鉄筋中心のかぶり入力して下さい。"
		ElseIf sender.name = txtかぶり扶壁有2.Name Then
			ToolStripStatusLabel1.Text = "1段目と2段目の中央位置のかぶり入力して下さい。"
		ElseIf sender.name = txtかぶり扶壁有3.Name Then
			ToolStripStatusLabel1.Text = "1段目と3段目の中央位置のかぶり入力して下さい。"
		End If
	End Sub

	Private Sub CheckK2007Sw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckK2007Sw.CheckedChanged
		' GroupBoxT1d is editable only while CheckK2007Sw is checked.
		If sender.checked = True Then
			GroupBoxT1d.Enabled = True
		Else
			GroupBoxT1d.Enabled = False
		End If
	End Sub

	Private Sub Radio有効かぶりSw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio有効かぶりSw0.CheckedChanged, Radio有効かぶりSw1.CheckedChanged
		' 有効かぶりは「入力値」のときだけ入力する（「自動計算」ではかぶりから求める）
		Panel有効かぶり入力値.Enabled = Radio有効かぶりSw1.Checked
	End Sub

	Private Sub Radio設計基準仕様_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio設計基準仕様0.CheckedChanged, Radio設計基準仕様1.CheckedChanged
		' 画面で切り替わる欄はないので、GetValue と同じく値を LB に入れるだけ
		If sender.Checked = True Then LB.設計基準仕様 = IIf(sender Is Radio設計基準仕様1, 1, 0)
	End Sub

	''' <summary>
	''' 設計法を切り替えたら、開いたことのある鉄筋設計のタブ（OldGNo）の鉄筋欄を新しい設計法の値に入れ替え、
	''' 許容／限界のパネルと照査表を Tab切替Action で切り替える。SetValue 中は Syokika の後で OldGNo = -1。
	''' </summary>
	Private Sub Radio設計手法_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio許容応力度法.CheckedChanged, Radio限界状態設計法.CheckedChanged
		If OldGNo = -1 Or sender.Checked = False Then Exit Sub

		' 鉄筋欄は旧設計法の値なので旧設計法の側に入れ、新設計法の値を読み込む（次の GetValue が旧値を新設計法の側に書かないように）
		Call Get_配筋情報(OldGNo)
		LB.設計手法 = IIf(Radio限界状態設計法.Checked, 1, 0)
		Call Set_配筋情報(OldGNo)

		' The status text is saved and restored, so any text Tab切替Action sets is discarded and the
		' current hint stays visible.
		Dim Msg As String = ToolStripStatusLabel1.Text
		Call Tab切替Action(TabControl鉄筋設計)
		ToolStripStatusLabel1.Text = Msg
	End Sub


End Class
