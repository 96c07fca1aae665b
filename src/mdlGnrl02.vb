' Draws load figures and level labels onto a Graphics surface through CPicGraph, taking its values
' from LB. Gnrl標高 writes three level labels on a CPicGraph the caller has already set up. Each
' load routine instead builds and frames its own CPicGraph from P0, G_Width, G_Height and
' DataRect, maps LoadNo to a load case with LB.Target荷重, and draws four- or three-corner outlines
' with value labels. The GnrlFrontLoad routines put the value along x and the height above LB.据付高
' along y. The Gnrldisk routines put position along x, using LB.comp底版位置, and the value along y.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module mdlGnrl02
	
	
	
	''' <summary>
	''' Each label sits at x = 0 and at its LB.潮位 value less LB.据付高, so heights are measured from
	''' LB.据付高; e.g. LB.潮位(0) = 5.2 with LB.据付高 = -3.0 places the H.W.L label at y = 8.2. Index 0
	''' feeds H.W.L, 2 feeds R.W.L and 1 feeds L.W.L.
	''' </summary>
	Public Sub Gnrl標高(ByVal rPic As System.Drawing.Graphics, ByVal pg As CPicGraph)
		
		Dim txt As String
		Dim pp(4) As CPoint
		Dim i As Integer
		For i = 0 To pp.Length - 1
			pp(i) = New CPoint
		Next 
		
		'H.W.L
		pp(0).X = 0
		pp(0).y = LB.潮位(0) - LB.据付高
		txt = "H.W.L " & MdlString01.Format2(LB.潮位(0), LB.fmt潮位) & " "
		pg.TextD(rPic, txt, pp(0), 7, 0, pg.FontSize, True)

		'R.W.L
		pp(0).X = 0
		pp(0).y = LB.潮位(2) - LB.据付高
		txt = "R.W.L " & MdlString01.Format2(LB.潮位(2), LB.fmt潮位) & " "
		pg.TextD(rPic, txt, pp(0), 7, 0, pg.FontSize, True)

		'L.W.L
		pp(0).X = 0
		pp(0).y = LB.潮位(1) - LB.据付高
		txt = "L.W.L " & MdlString01.Format2(LB.潮位(1), LB.fmt潮位) & " "
		pg.TextD(rPic, txt, pp(0), 7, 0, pg.FontSize, True)
	End Sub
	
	
	'土圧荷重の表示
	Sub GnrlFrontLoad1(ByVal rPic As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal LoadNo As LEnum.enm荷重番号)
		
		Dim txt As String
		Dim pg As New CPicGraph
		Dim pp(10) As CPoint
		Dim i As Integer
		For i = 0 To pp.Length - 1
			pp(i) = New CPoint
		Next 
		
		Dim PW(2), ph(2) As Double
		Dim ph1, ph2 As Double
		Dim n As Integer
		Dim tgt_load As LEnum.enm荷重
		Dim j As Integer
		
		' Every load routine configures its own CPicGraph with placement, data extent and frame
		' before any PolylineD or TextD call on it.
		pg.SetFrame(P0, G_Width, G_Height)
		pg.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
		pg.Drawframe(rPic, False)
        tgt_load = LB.Target荷重(LoadNo)
        ' n is the last layer index, LB.土圧荷重層数 for the case minus one. If tgt_load is none of the
        ' three cases, n keeps its default 0 and one band (j = 0) is still drawn; a layer count of
        ' 0 gives n = -1 and no band at all.
        If tgt_load = LEnum.enm荷重.ekj常時 Then
            n = LB.土圧荷重層数(0) - 1
        ElseIf tgt_load = LEnum.enm荷重.ekj地震時 Then
            n = LB.土圧荷重層数(1) - 1
        ElseIf tgt_load = LEnum.enm荷重.ekj引波時 Then
            n = LB.土圧荷重層数(2) - 1
        End If
        For j = 0 To n
			
			' Band j spans LB.土圧標高(j) to LB.土圧標高(j + 1), so this loop reads n + 2 elevations for
			' the case.
			ph1 = LB.土圧標高(j, tgt_load)
			ph2 = LB.土圧標高(j + 1, tgt_load)
			
			' PW(0) and ph(0) both hold values here, not heights. ph(0) is read at ph2 + 0.0000001
			' instead of exactly at ph2, which matters only where the value changes at a layer
			' boundary.
			PW(0) = LB.荷重土圧2(ph1, tgt_load)
			ph(0) = LB.荷重土圧2(ph2 + 0.0000001, tgt_load)
			
			' The corners trace a trapezoid: the two values at heights ph1 and ph2, closed back to
			' x = 0. E.g. ph1 = 2, ph2 = -1 and LB.据付高 = -4 give y from 6 to 3.
			pp(0).X = PW(0)
			pp(0).y = ph1 - LB.据付高
			pp(1).X = ph(0)
			pp(1).y = ph2 - LB.据付高
			pp(2).X = 0
			pp(2).y = ph2 - LB.据付高
			pp(3).X = 0
			pp(3).y = ph1 - LB.据付高
			
			pg.PolylineD(rPic, pp, 4, True, 0, Color.FromArgb(255, 0, 0), Color.FromArgb(128, 0, 0))
			
			
			' The top value is labelled at the x = 0 corner of ph1 and the bottom value at the x =
			' 0 corner of ph2, with surrounding spaces trimmed.
			txt = Trim(MdlString01.Format2(PW(0), LB.fmt荷重))
			pg.TextD(rPic, txt, pp(3), 3, 0, 9, False)
			
			txt = Trim(MdlString01.Format2(ph(0), LB.fmt荷重))
			pg.TextD(rPic, txt, pp(2), 1, 0, 9, False)
		Next 
	End Sub
	
	
	'有効水圧の表示
	Sub GnrlFrontLoad2(ByVal rPic As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal LoadNo As LEnum.enm荷重番号)
		
		Dim txt As String
		Dim pg As New CPicGraph
		Dim pp(10) As CPoint
		Dim i As Integer
		For i = 0 To pp.Length - 1
			pp(i) = New CPoint
		Next 
		
		Dim PW(2), ph(2) As Double
		Dim hw1, hw2 As Double
		Dim j As Integer
		Dim tgt_load As LEnum.enm荷重
		
		pg.SetFrame(P0, G_Width, G_Height)
		pg.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
		pg.Drawframe(rPic, False)
		
		
		
		tgt_load = LB.Target荷重(LoadNo)
		
		' GnrlFrontLoad3 draws only when 検討パターン = 2 and LoadNo is eno非常時. For that same pair this
		' routine draws only if 残留水圧考慮 is set.
		If (LB.検討パターン <> 2) Or (LB.残留水圧考慮) Or (LoadNo = LEnum.enm荷重番号.eno常時) Then
			' Two bands are drawn: j = 0 runs from LB.荷重残留水圧(0, …) to LB.荷重残留水圧(1, …), and j = 1
			' runs from LB.荷重残留水圧(1, …) to LB.据付高.
			For j = 0 To 1
				
				' The 引波 variants apply only when 残留水圧考慮 is set. An ekj引波時 load without it falls
				' to the ekj常時 branch, like any case that is neither.
				If (LB.残留水圧考慮) And (tgt_load = LEnum.enm荷重.ekj引波時) Then
					
					hw1 = LB.荷重残留水圧(j, LEnum.enm荷重.ekj標高引波時)
					' IIf evaluates both arguments, so LB.荷重残留水圧(1, …) is read even when j = 1,
					' and that result is then discarded.
					hw2 = IIf(j = 0, LB.荷重残留水圧(1, LEnum.enm荷重.ekj標高引波時), LB.据付高)
					' PW(0) and ph(0) are zero offsets, so the left edge lies on x = 0 and PW(1)
					' and ph(1) give the widths at hw1 and hw2.
					PW(0) = 0
					ph(0) = 0
					PW(1) = LB.荷重残留水圧2(hw1, LEnum.enm荷重.ekj引波時)
					ph(1) = LB.荷重残留水圧2(hw2, LEnum.enm荷重.ekj引波時)
					
				ElseIf tgt_load = LEnum.enm荷重.ekj地震時 Then
					
					hw1 = LB.荷重残留水圧(j, LEnum.enm荷重.ekj標高地震時)
					hw2 = IIf(j = 0, LB.荷重残留水圧(1, LEnum.enm荷重.ekj標高地震時), LB.据付高)
					PW(0) = 0
					ph(0) = 0
					PW(1) = LB.荷重残留水圧2(hw1, LEnum.enm荷重.ekj地震時)
					ph(1) = LB.荷重残留水圧2(hw2, LEnum.enm荷重.ekj地震時)
					
				Else
					
					hw1 = LB.荷重残留水圧(j, LEnum.enm荷重.ekj標高)
					hw2 = IIf(j = 0, LB.荷重残留水圧(1, LEnum.enm荷重.ekj標高), LB.据付高)
					PW(0) = 0
					ph(0) = 0
					PW(1) = LB.荷重残留水圧2(hw1, LEnum.enm荷重.ekj常時)
					ph(1) = LB.荷重残留水圧2(hw2, LEnum.enm荷重.ekj常時)
				End If
				
				' Near-zero values at both ends leave the loop instead of skipping one band, so an
				' empty first band also suppresses the second.
				If (PW(1) < 0.0001) And (ph(1) < 0.0001) Then
					Exit For
				Else
					
					pp(0).X = PW(0)
					pp(0).y = hw1 - LB.据付高
					pp(1).X = PW(0) + PW(1)
					pp(1).y = hw1 - LB.据付高
					pp(2).X = ph(0) + ph(1)
					pp(2).y = hw2 - LB.据付高
					pp(3).X = ph(0)
					pp(3).y = hw2 - LB.据付高
					
					pg.PolylineD(rPic, pp, 4, True, 0, Color.FromArgb(0, 255, 255), Color.FromArgb(0, 128, 128))
					
					' Only the value at hw2 is labelled, untrimmed, at the x = 0 corner of that
					' end.
					txt = MdlString01.Format2(ph(1), LB.fmt荷重)
					pg.TextD(rPic, txt, pp(3), 1, 0, 9, False)
					
				End If
				
			Next 
			
		End If
	End Sub
	
	
	'過剰間隙水圧の表示
	Sub GnrlFrontLoad3(ByVal rPic As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal LoadNo As LEnum.enm荷重番号)
		
		Dim txt As String
		Dim pg As New CPicGraph
		pg.SetFrame(P0, G_Width, G_Height)
		pg.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
		pg.Drawframe(rPic, False)
		
		Dim pp(10) As CPoint
		Dim i As Integer
		For i = 0 To pp.Length - 1
			pp(i) = New CPoint
		Next 
		
		Dim PW(2), ph(2) As Double
		Dim hw1, hw2 As Double
		Dim j As Integer
		
		' tgt_load is not used here. Three elevations, LB.荷重引波圧(0..2, ekj標高), bound two bands;
		' e.g. 3, 1 and -2 give bands 3 to 1 and 1 to -2. Unlike GnrlFrontLoad2, both bands are
		' drawn even when their values are zero.
		If (LB.検討パターン = 2) And (LoadNo = LEnum.enm荷重番号.eno非常時) Then
			For j = 0 To 1
				
				hw1 = LB.荷重引波圧(j, LEnum.enm荷重.ekj標高)
				hw2 = LB.荷重引波圧(j + 1, LEnum.enm荷重.ekj標高)
				PW(0) = 0
				ph(0) = 0
				PW(1) = LB.荷重引波圧2(hw1)
				ph(1) = LB.荷重引波圧2(hw2)
				
				pp(0).X = PW(0)
				pp(0).y = hw1 - LB.据付高
				pp(1).X = PW(0) + PW(1)
				pp(1).y = hw1 - LB.据付高
				pp(2).X = ph(0) + ph(1)
				pp(2).y = hw2 - LB.据付高
				pp(3).X = ph(0)
				pp(3).y = hw2 - LB.据付高
				
				pg.PolylineD(rPic, pp, 4, True, 0, Color.FromArgb(0, 255, 255), Color.FromArgb(0, 128, 128))
				
				txt = MdlString01.Format2(ph(1), LB.fmt荷重)
				pg.TextD(rPic, txt, pp(3), 7, 0, 9, False)
				
			Next 
		End If
	End Sub
	
	
	'地盤反力
	Sub GnrldiskLoad1(ByVal rPic As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal LoadNo As LEnum.enm荷重番号)
		
		Dim txt As String
		Dim pg As New CPicGraph
		Dim pp(10) As CPoint
		Dim i As Integer
		For i = 0 To pp.Length - 1
			pp(i) = New CPoint
		Next 
		
		Dim ph(4) As Double
		
		Dim jban As Double
		Dim jban_left, jban_rihght As Double
		Dim j As Integer
		Dim tgt_load As LEnum.enm荷重
		
		pg.SetFrame(P0, G_Width, G_Height)
		pg.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
		pg.Drawframe(rPic, False)
		
		tgt_load = LB.Target荷重(LoadNo)
		
		' ph(0) to ph(3) are x positions from LB.comp底版位置. ph(4) takes LB.荷重地盤反力(2, tgt_load),
		' which the else branch also uses as an x position.
		For j = 0 To 3
			ph(j) = LB.comp底版位置(j)
		Next
		ph(4) = LB.荷重地盤反力(2,tgt_load)
		
		' A positive LB.荷重地盤反力(1, tgt_load) (above 1e-10) selects a trapezoid over ph(0)..ph(3),
		' with LB.地盤反力 heights at both ends. Otherwise the figure is a triangle from ph(0) to
		' ph(4), with height only at ph(0).
		If LB.荷重地盤反力(1,tgt_load) > 0.0000000001 Then
			pp(0).X = ph(0)
			pp(0).y = 0
			pp(1).X = ph(3)
			pp(1).y = 0
			pp(2).X = ph(3)
			pp(2).y = LB.地盤反力(ph(3), tgt_load)

			pp(3).X = ph(0)
			pp(3).y = LB.地盤反力(ph(0), tgt_load)

			pg.PolylineD(rPic, pp, 4, True, 0, Color.FromArgb(255, 0, 0), Color.FromArgb(128, 0, 0))
										
			txt = MdlString01.Format2(LB.地盤反力(ph(0), tgt_load), "##0.000")
			pg.TextD(rPic, txt, pp(0), 7, 90, 9, False)

			txt = MdlString01.Format2(LB.地盤反力(ph(3), tgt_load), "##0.000")
			pg.TextD(rPic, txt, pp(1), 5, 90, 9, False)

		Else
			pp(0).X = ph(0)
			pp(0).y = 0
			pp(1).X = ph(4)
			pp(1).y = 0
			pp(2).X = ph(0)
			pp(2).y = LB.地盤反力(ph(0), tgt_load)
			
			pg.PolylineD(rPic, pp, 3, True, 0, Color.FromArgb(255, 0, 0), Color.FromArgb(128, 0, 0))
			
			txt = MdlString01.Format2(LB.地盤反力(ph(0), tgt_load), "##0.000")
			pg.TextD(rPic, txt, pp(0), 7, 90, 9, False)
			
			' The triangle's far edge ph(4) is written at the midpoint of ph(0) and ph(4); e.g.
			' ph(0) = 0.5 and ph(4) = 3.5 centre it at 2.0.
			txt = MdlString01.Format2(ph(4), "##0.00")
			pp(3).X = (ph(0) + ph(4)) / 2
			pp(3).y = 0
			pg.TextD(rPic, txt, pp(3), 8, 0, 9, False)
			
		End If
		
	End Sub
	
	'揚圧力
	Sub GnrldiskLoad3(ByVal rPic As System.Drawing.Graphics, ByVal P0 As CPoint, ByVal G_Width As Double, ByVal G_Height As Double, ByVal DataRect As CRect, ByVal LoadNo As LEnum.enm荷重番号)
		
		Dim txt As String
		Dim pg As New CPicGraph
		Dim pp(10) As CPoint
		Dim i As Integer
		For i = 0 To pp.Length - 1
			pp(i) = New CPoint
		Next 
		
		Dim ph(4) As Double
		
		Dim jban As Double
		Dim jban_left, jban_rihght As Double
		Dim j As Integer
        Dim tgt_load As LEnum.enm荷重
		
		pg.SetFrame(P0, G_Width, G_Height)
		pg.SetDataRect(DataRect.left, DataRect.top, DataRect.rihght, DataRect.bottom)
		pg.Drawframe(rPic, False)
		
		tgt_load = LB.Target荷重(LoadNo)
		
		For j = 0 To 3
			ph(j) = LB.comp底版位置(j)
		Next 
		
		ph(4) = LB.荷重揚圧力(LEnum.eap揚圧力.eap距離)
		
		' The triangle's base runs from ph(4) to ph(3) on y = 0, with height LB.荷重揚圧力(eap強度)
		' standing at ph(4).
		pp(0).X = ph(4)
		pp(0).y = 0
		pp(1).X = ph(3)
		pp(1).y = 0
		pp(2).X = ph(4)
        pp(2).y = LB.荷重揚圧力(LEnum.eap揚圧力.eap強度)
		
		pg.PolylineD(rPic, pp, 3, True, 0, Color.FromArgb(0, 255, 255), Color.FromArgb(0, 128, 128))
		
        txt = MdlString01.Format2(LB.荷重揚圧力(LEnum.eap揚圧力.eap強度), "##0.000")
		pg.TextD(rPic, txt, pp(0), 7, 90, 9, False)
		
		' The label goes at ph(4) / 2, midway between x = 0 and ph(4), so it reads as a length
		' measured from x = 0; e.g. ph(4) = 2.4 places it at 1.2.
		txt = MdlString01.Format2(ph(4), "##0.00")
		pp(3).X = ph(4) / 2
		pp(3).y = 0
		pg.TextD(rPic, txt, pp(3), 8, 0, 9, False)
	End Sub
	
End Module
