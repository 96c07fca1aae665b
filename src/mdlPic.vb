' Keeps a world-to-device view mapping in shared variables: the device extent zx_min..zx_max and
' zy_min..zy_max, the world window x_min..x_max and y_min..y_max with centre x_mid, y_mid, and the
' scale z_scl in device units per world unit. Mk_Dan_xyminmax sets a starting window, and
' Mk_Dan_scl derives z_scl and widens the window to the device's aspect. The box zooms and the
' stepped zooms about a point rewrite the window and scale. Device y grows downward, so y is
' measured from y_max. Draw_Blk1 applies a comparable mapping taken from its arguments.
Option Strict Off
Option Explicit On

Module mdlPic
	
	
	
	
	''' <summary>
	''' Takes the smaller of the two device-per-world ratios so the whole window fits, then resizes
	''' the window about its centre to fill the device area. E.g. a device of 800 × 400 and a window
	''' of 0..10 × 0..10 give ratios 80 and 40, so z_scl = 40, x becomes -5..15 and y stays 0..10.
	''' Needs a window of nonzero width and height.
	''' </summary>
	Public Sub Mk_Dan_scl()
		Dim dx1, dy1, dx2, dy2 As Double
		Dim dk1, dk2 As Double
		
		dx1 = zx_max - zx_min
		dy1 = zy_max - zy_min
		dx2 = x_max - x_min
		dy2 = y_max - y_min
		dk1 = dx1 / dx2
		dk2 = dy1 / dy2
		
		If dk1 < dk2 Then
			z_scl = dk1
		Else
			z_scl = dk2
		End If
		
		x_mid = (x_min + x_max) / 2
		y_mid = (y_min + y_max) / 2
		x_min = x_mid - dx1 / z_scl / 2
		y_min = y_mid - dy1 / z_scl / 2
		x_max = x_mid + dx1 / z_scl / 2
		y_max = y_mid + dy1 / z_scl / 2
	End Sub
	
	
	Public Sub Mk_Dan_xyminmax()
		
        Dim xc_min As Double
        Dim xc_max As Double
		Dim yc_min, yc_max As Double
		Dim nx_min, nx_max, ny_min, ny_max As Double
		
		' The sentinels are replaced at once by the defaults, so the window is always 0..10 on
		' both axes before padding. A span under 10 is padded by 1 on each side, otherwise by 10%;
		' the span of exactly 10 takes the 10% branch, giving -1..11. z_scl is left unchanged.
		x_min = 999.9
		x_max = - 999.9
		y_min = 999.9
		y_max = - 999.9
		
		If x_min = 999.9 Then
			x_min = 0
		End If
		If x_max = - 999.9 Then
			x_max = 10
		End If
		If y_min = 999.9 Then
			y_min = 0
		End If
		If y_max = - 999.9 Then
			y_max = 10
		End If
		
		If x_max - x_min < 10 Then
			nx_max = x_max + 1
			nx_min = x_min - 1
		Else
			nx_max = x_max + (x_max - x_min) * 0.1
			nx_min = x_min - (x_max - x_min) * 0.1
		End If
		
		If y_max - y_min < 10 Then
			ny_max = y_max + 1
			ny_min = y_min - 1
		Else
			ny_max = y_max + (y_max - y_min) * 0.1
			ny_min = y_min - (y_max - y_min) * 0.1
		End If
		x_min = nx_min
		y_min = ny_min
		x_max = nx_max
		y_max = ny_max
	End Sub
	
	'すべての部材を表示する
	Public Sub Draw_BlkAll(ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
		Dim i As Integer
		
		' Passes i at its default of 0 as the index.
		Call Draw_Blk1(i, graph, Xmin, Xmax, Ymin, Ymax, Zscl, True)
	End Sub
	
	
	'部材形状を表示する
	Public Sub Draw_Blk1(ByVal i_ As Integer, ByRef graph As System.Drawing.Graphics, ByVal Xmin As Double, ByVal Xmax As Double, ByVal Ymin As Double, ByVal Ymax As Double, ByVal Zscl As Double, Optional ByVal PntDisp As Boolean = False)
        Dim Fig As Integer
        Dim dH As Double
        Dim j As Integer
        Dim xx1 As Integer
        Dim yy1 As Integer
        Dim xx2 As Integer
        Dim yy2 As Integer

        Dim stB As New System.Drawing.Pen(System.Drawing.Color.White)
		stB.Color = System.Drawing.Color.White
		Dim Lin(4) As CPoint
		Dim i As Integer
		For i = 0 To Lin.Length - 1
			Lin(i) = New CPoint
		Next 
		
		Dim pl(11) As CPoint
		Dim j_ As Integer
		For j_ = 0 To pl.Length - 1
			pl(j_) = New CPoint
		Next 
		
		Dim m As Integer
		Dim tsk As CRect
		
		tsk = New CRect
		i = 0
		m = 1
		Lin(0).x = 0
		Lin(0).y = 0
		i = i + 1
		tsk.f(0, dH, LB(LEnum.enm寸法.esz全奥行), 0)
		
		dH = LB.形状標高(LEnum.enm標高.ehk盛土高) - LB.形状標高(LEnum.enm標高.ehk据付高)
		Lin(0).x = 0
		Lin(0).y = 0
		Lin(1).x = 0
		Lin(1).y = 10
		Lin(2).x = 2
		Lin(2).y = 10
		Lin(3).x = 5
		Lin(3).y = 0
		Lin(4) = Lin(0)
		
		' World points become pixels by (x - Xmin) * Zscl across and (Ymax - y) * Zscl down,
		' truncated toward zero by Fix; e.g. Xmin = -1, Ymax = 11 and Zscl = 40 map (2, 10) to
		' (120, 40).
		xx1 = CInt(Fix((Lin(0).x - Xmin) * Zscl))
		yy1 = CInt(Fix((Ymax - Lin(0).y) * Zscl))
		
		Dim sx1 As Integer = xx1
		Dim sy1 As Integer = yy1
		
		' Each segment starts where the previous one ended, carried in sx1 and sy1.
		For i = 1 To Lin.Length - 1
			xx2 = CInt(Fix((Lin(i).x - Xmin) * Zscl))
			yy2 = CInt(Fix((Ymax - Lin(i).y) * Zscl))
			graph.DrawLine(stB, sx1, sy1, xx2, yy2)
			sx1 = xx2
			sy1 = yy2
		Next 
		stB.Dispose()
	End Sub
	
	
	
	
	''' <summary>
	''' Reverses the view mapping: subtracts zx_min or zy_min, divides by z_scl, then adds x_min or
	''' subtracts from y_max because device y grows downward. Needs a nonzero z_scl.
	''' </summary>
	Public Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
		'デバイス座標 --> 実世界座標
		kx = ((Gx - zx_min) / z_scl) + x_min
		ky = - ((Gy - zy_min) / z_scl) + y_max
	End Sub
	
	
	''' <summary>
	''' Each step multiplies z_scl by 1.25 (SclSw = 0) or by 0.8 (any other value), and a step
	''' leaving 2.5..100000 is ignored. Otherwise the window is rebuilt centred on (kx, ky); e.g.
	''' device width 800 with z_scl going from 40 to 50 gives kx - 8 to kx + 8.
	''' </summary>
	Public Sub Set_Dan_scl(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
		'M拡大縮小(SclSw:0 = 拡大、1 = 縮小)
		Dim dScl As Double
		Dim dx1, dy1 As Double
		
		dx1 = zx_max - zx_min
		dy1 = zy_max - zy_min
		
		If SclSw = 0 Then
			dScl = 1.25
		Else
			dScl = 1 / 1.25
		End If
		
		If (z_scl * dScl > 100000) Or (z_scl * dScl < 2.5) Then
			
		Else
			z_scl = z_scl * dScl
			
			x_min = kx - dx1 / z_scl / 2
			y_min = ky - dy1 / z_scl / 2
			x_max = kx + dx1 / z_scl / 2
			y_max = ky + dy1 / z_scl / 2
			
			x_mid = kx
			y_mid = ky
		End If
	End Sub
	
	
	
	
	Public Sub Kakudai_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
		
		Dim kxa, kya, kxb, kyb As Double
		Dim n_x_max, n_y_max, n_x_min, n_y_min As Double
		
		
		' Without a positive z_scl the device-to-world divisions below cannot be made, so nothing
		' changes.
		If z_scl <= 0 Then Exit Sub

		kxa = (gxa - zx_min) / z_scl + x_min
		kya = - (gya - zy_min) / z_scl + y_max
		kxb = (gxb - zx_min) / z_scl + x_min
		kyb = - (gyb - zy_min) / z_scl + y_max
		
		'面積小さいとき表示しない
		If (Math.Abs(kxa - kxb) < 0.3) Or (Math.Abs(kya - kyb) < 0.3) Then
			frmMain.PicMain.Refresh()
			Exit Sub
		End If
		
		' The corners may come in either order; sorting yields x_min < x_max and y_min < y_max.
		If kxa < kxb Then
			x_max = kxb
			x_min = kxa
		Else
			x_max = kxa
			x_min = kxb
		End If
		If kya < kyb Then
			y_max = kyb
			y_min = kya
		Else
			y_max = kya
			y_min = kyb
		End If
		
		' Spans under 10 are padded by 0.1 on each side, otherwise by 1%; e.g. a span of 40 gains
		' 0.4 on each side. Mk_Dan_scl then fits the window to the device aspect.
		If x_max - x_min < 10 Then
			n_x_max = x_max + 0.1
			n_x_min = x_min - 0.1
		Else
			n_x_max = x_max + (x_max - x_min) * 0.01
			n_x_min = x_min - (x_max - x_min) * 0.01
		End If
		
		If y_max - y_min < 10 Then
			n_y_max = y_max + 0.1
			n_y_min = y_min - 0.1
		Else
			n_y_max = y_max + (y_max - y_min) * 0.01
			n_y_min = y_min - (y_max - y_min) * 0.01
		End If
		x_min = n_x_min
		y_min = n_y_min
		x_max = n_x_max
		y_max = n_y_max
		
		Mk_Dan_scl()
		
	End Sub
	
	
	Public Sub Shukusho_disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
		
		Dim kxa, kya, kxb, kyb, kyc, kxc As Double
		Dim w_x, w_y As Double
		Dim w_x_max, w_x_min, w_y_max, w_y_min As Double
		Dim x_pas, y_pas As Double
		Dim xratio, yratio, ratio As Double
		
		If z_scl <= 0 Then Exit Sub

		kxa = (gxa - zx_min) / z_scl + x_min
		kya = - (gya - zy_min) / z_scl + y_max
		kxb = (gxb - zx_min) / z_scl + x_min
		kyb = - (gyb - zy_min) / z_scl + y_max
		
		'面積小さいとき表示しない
		If (Math.Abs(kxa - kxb) < 0.01) Or (Math.Abs(kya - kyb) < 0.01) Then
			Exit Sub
		End If
		
		kxc = (kxa + kxb) / 2
		kyc = (kya + kyb) / 2
		w_x = (x_min + x_max) / 2
		w_y = (y_min + y_max) / 2
		x_pas = x_max - kxc
		w_x_min = kxc - x_min
		y_pas = y_max - kyc
		w_y_min = kyc - y_min
		' ratio is the smaller box-to-window size ratio. The window grows by 1/ratio about its own
		' centre, keeping the box centre's offsets; e.g. window 0..20, box 5..10 and ratio 0.25
		' give x 10 - 7.5/0.25 = -20 to 10 + 12.5/0.25 = 60.
		xratio = Math.Abs(kxa - kxb) / (x_max - x_min)
		yratio = Math.Abs(kya - kyb) / (y_max - y_min)
		If xratio < yratio Then
			ratio = xratio
		Else
			ratio = yratio
		End If
		
		' The limit is checked against z_scl * ratio. z_scl itself is set afterwards by Mk_Dan_scl
		' from the new window.
		If (z_scl * ratio > 100000) Or (z_scl * ratio < 2.5) Then
			
		Else
			If kxa < kxb Then
				x_max = w_x + x_pas / ratio
				x_min = w_x - w_x_min / ratio
			Else
				x_max = w_x + x_pas / ratio
				x_min = w_x - w_x_min / ratio
			End If
			If kya < kyb Then
				y_max = w_y + y_pas / ratio
				y_min = w_y - w_y_min / ratio
			Else
				y_max = w_y + y_pas / ratio
				y_min = w_y - w_y_min / ratio
			End If
			Mk_Dan_scl()
		End If
	End Sub
	
	
	''' <summary>
	''' Uses the same step and limits as Set_Dan_scl, but (kx, ky) keeps its screen position because
	''' each distance from it to an edge is divided by dScl. E.g. window 0..20 with kx = 4, zooming
	''' in, gives 0.8..16.8. The centre is recomputed from the new edges.
	''' </summary>
	Public Sub Set_Dan_scl2(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
		Dim w_x_max, w_x_min, w_y_max, w_y_min As Double
		Dim dx1, dy1 As Integer
		
		Dim dScl As Double
		
		dx1 = zx_max - zx_min
		dy1 = zy_max - zy_min
		
		If SclSw = 0 Then
			dScl = 1.25
		Else
			dScl = 1 / 1.25
		End If
		
		If (z_scl * dScl > 100000) Or (z_scl * dScl < 2.5) Then
			
		Else
			z_scl = z_scl * dScl
			
			x_max = kx + (x_max - kx) / dScl
			x_min = kx - (kx - x_min) / dScl
			y_max = ky + (y_max - ky) / dScl
			y_min = ky - (ky - y_min) / dScl

            x_mid = (x_max + x_min) / 2
            y_mid = (y_max + y_min) / 2

        End If
	End Sub
End Module
