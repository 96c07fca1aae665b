' Read-only accessors on LB_Para turn the stored mvar dimension, elevation and load fields into
' values that callers request by enum item. 寸法 returns the raw dimensions and also derived ones
' whose form depends on 形状種類. 寸法2 rebuilds the inclined front-wall geometry from 寸法 on every call.
' 寸法 uses 寸法2 only for the front-wall centre, and 寸法2 never asks for that item, so the mutual
' calls end there. 荷重土圧2 and 荷重残留水圧2 interpolate earth and residual water pressure at an
' elevation, using point tables read through 荷重土圧, 土圧標高 and 荷重残留水圧. The lookup properties answer
' an unknown item or an out-of-range index with a message box followed by Stop.
Partial Module mdl構造体LB
    Partial Public Structure LB_Para

        ''' <summary>
        ''' As the Default property, an LB_Para value indexed by an enm寸法 item reads through here.
        ''' Each call recomputes the helper values first and then picks one case.
        ''' </summary>
        Default Public ReadOnly Property 寸法(ByVal item As enm寸法) As Double
            Get
                Dim dblW(20), tth As Double
                tth = 0.0#
                ' tth is the front wall's lean from vertical. It is set only for 形状種類 2 with a
                ' positive inclined rise, and elsewhere it stays 0. Example: a horizontal distance
                ' of 2.0 over a rise of 4.0 gives atan(0.5) ≈ 0.464 rad.
                If 形状種類 = 2 Then
                    If mvar寸法全高さ - mvar寸法前壁鉛直部高 > 0.0# Then
                        tth = Math.Atan(mvar寸法前壁水平距離 / (mvar寸法全高さ - mvar寸法前壁鉛直部高))
                    End If
                End If
                Dim wFt, wfh, wfhH As Double
                ' Footing length, thickness and haunch are filled only when 形状種類 is below 2. For
                ' other shapes they stay 0, so the footing items return 0 and the footing adds
                ' nothing to the centre and back-angle items below.
                If 形状種類 >= 2 Then
                Else
                    wFt = mvar寸法フーチング長
                    wfh = mvar寸法フーチング厚
                    wfhH = mvar寸法フーチングハンチ
                End If
                Select Case item
                    Case enm寸法.esz全巾
                        寸法 = mvar寸法全巾
                    Case enm寸法.esz全高さ
                        寸法 = mvar寸法全高さ
                    Case enm寸法.esz底版厚
                        寸法 = LB.mvar寸法底版厚
                    Case enm寸法.esz全奥行
                        ' Shapes 0 and 1 add the footing length ahead of the base slab. For
                        ' example, footing 1.0 and slab depth 4.0 give a total depth of 5.0.
                        If 形状種類 = 0 Or 形状種類 = 1 Then
                            寸法 = mvar寸法底版奥行 + wFt
                        Else
                            寸法 = mvar寸法底版奥行
                        End If
                    Case enm寸法.esz底版奥行
                        寸法 = mvar寸法底版奥行
                    Case enm寸法.esz前壁厚
                        寸法 = mvar寸法前壁厚
                    Case enm寸法.esz前壁厚2
                        寸法 = mvar寸法前壁厚
                        If 形状種類 = 2 Then
                        Else
                            ' Under 設計基準仕様 1 the thickness is divided by the cosine of eszC扶壁背角.
                            ' It is then rounded up to 0.001 unless the excess is below 0.0001.
                            ' Example: 0.5 / cos(0.2) ≈ 0.51017; times 1000 plus 0.9 gives 511.07;
                            ' Int gives 511, so the result is 0.511.
                            If 設計基準仕様 = 1 Then
                                寸法 = mvar寸法前壁厚 / Math.Cos(寸法(enm寸法.eszC扶壁背角))
                                寸法 = Int(寸法 * 1000 + 0.9) / 1000
                            End If
                        End If
                    Case enm寸法.eszフーチング長
                        寸法 = wFt
                    Case enm寸法.eszフーチング厚
                        寸法 = wfh
                    Case enm寸法.eszフーチングハンチ
                        寸法 = wfhH
                    Case enm寸法.esz前壁水平距離
                        寸法 = mvar寸法前壁水平距離 'それぞれのタイプの場合においてこの項目を設定する必要があり
                    Case enm寸法.esz前壁鉛直部高
                        寸法 = mvar寸法前壁鉛直部高
                    Case enm寸法.esz扶壁厚
                        寸法 = mvar寸法扶壁厚
                    Case enm寸法.eszハンチ厚
                        寸法 = mvar寸法ハンチ厚
                    Case enm寸法.esz扶壁頂長
                        If 形状種類 = 2 Then
                            寸法 = mvar寸法扶壁頂長
                        Else
                            寸法 = mvar寸法扶壁頂長
                        End If
                    Case enm寸法.esz扶壁背高
                        寸法 = mvar寸法扶壁背高 'それぞれのタイプの場合においてこの項目を設定する必要があり
                    Case enm寸法.esz扶壁間長
                        寸法 = mvarFhkL
                    Case enm寸法.esz張出長
                        寸法 = mvarFhkA
                    Case enm寸法.eszC前壁水平中央
                        ' For type 2 the centre is half of 寸法2's estw1, the wall's horizontal
                        ' width, and a zero horizontal distance gives 0. Other shapes measure from
                        ' the toe, so footing 1.0 and thickness 0.5 give 1.25.
                        If 形状種類 = 2 Then
                            If mvar寸法前壁水平距離 = 0.0# Then
                                寸法 = 0.0#
                            Else
                                寸法 = 寸法2(enm寸法2.estw1) / 2.0#
                            End If
                        Else
                            寸法 = wFt + mvar寸法前壁厚 / 2.0#
                        End If
                    Case enm寸法.eszC底版半分
                        If 形状種類 = 2 Then
                            ' TeiSt 0 halves the slab length behind the front-wall centre, and any
                            ' other value halves the slab depth alone. Example for shape 0:
                            ' footing 1.0, slab 4.0 and centre 1.25 give (1.0 + 4.0 - 1.25) / 2 =
                            ' 1.875.
                            If TeiSt = 0 Then
                                寸法 = (mvar寸法底版奥行 - 寸法(enm寸法.eszC前壁水平中央)) / 2.0#
                            Else
                                寸法 = mvar寸法底版奥行 / 2.0#
                            End If
                        Else
                            If TeiSt = 0 Then
                                寸法 = (wFt + mvar寸法底版奥行 - 寸法(enm寸法.eszC前壁水平中央)) / 2.0#
                            Else
                                寸法 = mvar寸法底版奥行 / 2.0#
                            End If
                        End If
                    ' The buttress top drops by the wall-plus-haunch thickness projected through
                    ' sin(tth). With tth at 0 the result is simply the full height.
                    Case enm寸法.eszC扶壁上端 '前壁側
                        寸法 = mvar寸法全高さ - (寸法(enm寸法.esz前壁厚) + 寸法(enm寸法.eszハンチ厚)) * Math.Sin(tth)
                    Case enm寸法.eszC扶壁背角
                        ' The horizontal run behind the buttress top over the vertical rise above
                        ' the buttress back height gives the back angle from vertical. For
                        ' example, a run of 2.5 over a rise of 2.5 gives atan(1) ≈ 0.785 rad. For
                        ' shapes 0 and 1, subtracting wFt cancels the footing already included in
                        ' 全奥行.
                        dblW(11) = 寸法(enm寸法.esz全奥行) - (wFt + 寸法(enm寸法.esz前壁厚) + 寸法(enm寸法.esz扶壁頂長))
                        dblW(12) = 寸法(enm寸法.esz全高さ) - (寸法(enm寸法.esz底版厚) + 寸法(enm寸法.esz扶壁背高))
                        ' A rise of zero or less skips the Atan and returns the fixed value 1.
                        If dblW(12) > 0.0# Then
                            dblW(10) = Math.Atan(dblW(11) / dblW(12))
                        Else
                            dblW(10) = 1
                        End If
                        寸法 = dblW(10)
                    ' An unknown item shows a message and executes Stop. If execution resumes, the
                    ' property returns its default 0.
                    Case Else
                        MsgBox("項目が異常です")
                        Stop
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Nothing is cached here, so every call recomputes the full geometry from the current 寸法
        ''' values and returns one of them.
        ''' </summary>
        Public ReadOnly Property 寸法2(ByVal item As enm寸法2) As Double
            Get
                Dim dblAns As Double
                Dim x() As CPoint
                Dim dbl前壁厚, dbl前壁鉛直部 As Double

                Dim dblthh, dbl前壁傾斜角, dbl前壁傾斜角2, dbl前壁斜長 As Double
                Dim dblW1, dblW2, dblW3, dblW4, dblW5, dblW6, dblW7, dblW8, _
                    dblH1, dblH2, dblH3, dblH4, _
                    dblL1, dblL2, dblL3, dblL4, dblL5, dblL6, dblL7, _
                    dblX0, dblX1, dblX2, dblX3, dblX4, dblX5, dblX11, dblY1, dblY2 As Double

                ReDim x(10)
                For ix = 0 To x.Length - 1
                    x(ix) = New CPoint
                Next

                dblthh = 寸法(enm寸法.eszハンチ厚)
                dbl前壁厚 = 寸法(enm寸法.esz前壁厚)
                ' dbl前壁鉛直部 is loaded from esz前壁水平距離, and zero marks a vertical wall.
                dbl前壁鉛直部 = 寸法(enm寸法.esz前壁水平距離)
                If dbl前壁鉛直部 = 0.0# Then                                      '（２）基本式
                    dbl前壁傾斜角 = Math.PI / 2
                Else
                    ' dbl前壁傾斜角 is the wall's slope from horizontal: the rise (全高さ minus 前壁鉛直部高)
                    ' over the horizontal distance. For example, 4.0 over 4.0 gives π/4. dbl前壁傾斜角2
                    ' below is its complement, measured from vertical.
                    dbl前壁傾斜角 = Math.Atan((寸法(enm寸法.esz全高さ) - 寸法(enm寸法.esz前壁鉛直部高)) / dbl前壁鉛直部)
                End If
                dbl前壁傾斜角2 = Math.PI / 2 - dbl前壁傾斜角

                ' The sine is zero only when the rise is zero and the horizontal distance is not.
                ' In that case every item returns 0 before the divisions by Sin and Tan below can
                ' run.
                If Math.Sin(dbl前壁傾斜角) = 0.0# Then
                    dblAns = 0.0#
                    寸法2 = dblAns
                    Exit Property
                End If

                ' The thickness t is projected through the slope: W1 = t/sinθ is the horizontal
                ' width, W2 = t·sinθ, and W3 is their difference. With θ = π/4 and t = 0.5 this
                ' gives W1 ≈ 0.707 and W2 = W3 ≈ 0.354. A vertical wall gives W1 = W2 = t and W3 =
                ' 0.
                dblW1 = dbl前壁厚 / Math.Sin(dbl前壁傾斜角)
                dblW2 = dbl前壁厚 * Math.Sin(dbl前壁傾斜角)
                dblW3 = dblW1 - dblW2

                ' W4, W8, H1 and H2 repeat the same projection for the haunch alone and for wall
                ' plus haunch. H3 is the combined vertical drop at the top, and H4 is the height
                ' left between that point and the base slab.
                dblW4 = dblthh / Math.Sin(dbl前壁傾斜角)
                dblW8 = (dbl前壁厚 + dblthh) / Math.Sin(dbl前壁傾斜角)
                dblH1 = dbl前壁厚 * Math.Cos(dbl前壁傾斜角)
                dblH2 = dblthh * Math.Cos(dbl前壁傾斜角)

                dblH3 = dblH1 + dblH2

                dblH4 = 寸法(enm寸法.esz全高さ) - dblH3 - 寸法(enm寸法.esz底版厚)

                'ハンチすべり線方向
                dbl前壁斜長 = (寸法(enm寸法.esz全高さ) - 寸法(enm寸法.esz前壁鉛直部高)) / Math.Sin(dbl前壁傾斜角)
                ' The slope length is the rise divided by sinθ. L4 and L7 are the along-slope
                ' offsets t/tanθ and haunch/tanθ, and L1 is the slope length left after L4. For a
                ' vertical wall the tangent is huge, so these offsets come out near 0.
                dblL4 = dbl前壁厚 / Math.Tan(dbl前壁傾斜角)
                dblL7 = dblthh / Math.Tan(dbl前壁傾斜角)
                dblL1 = dbl前壁斜長 - dblL4

                '水平方向

                dblL5 = (寸法(enm寸法.esz全巾) - 寸法(enm寸法.esz扶壁厚)) / 2.0#
                ' L5 is half the clear width beside the buttress, and L6 is that clear width less
                ' a haunch on each side. For example, width 3.0, buttress 0.4 and haunch 0.3 give
                ' L5 = 1.3 and L6 = 2.0.
                dblL6 = 寸法(enm寸法.esz全巾) - 寸法(enm寸法.esz扶壁厚) - dblthh * 2.0#
                ' L2 takes the slope length and subtracts the wall offset, the haunch's slope
                ' width and a third of the haunch's along-slope offset.
                dblL2 = dbl前壁斜長 - dbl前壁厚 / Math.Tan(dbl前壁傾斜角) - dblthh / Math.Sin(dbl前壁傾斜角) - dblthh / Math.Tan(dbl前壁傾斜角) / 3.0#
                dblY1 = 寸法(enm寸法.esz全高さ) - dblH1 '前躯側
                dblY2 = 寸法(enm寸法.esz全高さ) - dblH3  '後趾側

                dblX0 = dbl前壁鉛直部 '前壁外面と前壁側吊り壁の距離
                dblX1 = dblX0 + dblW2    '前壁外面と前壁内面との距離
                dblX2 = dblX0 + (dbl前壁厚 + dblthh) * Math.Sin(dbl前壁傾斜角)  '前壁外面とその最隅角部までの距離
                ' X5 steps back from the outer corner X2 by the haunch width W4.
                dblX5 = dblX2 - dblW4

                ' X3 slides the inner face from height Y1 down to the top of the base slab, using
                ' the tangent of the angle from vertical. For a vertical wall X3 equals X1.
                dblX3 = dblX1 - (dblY1 - 寸法(enm寸法.esz底版厚)) * Math.Tan(dbl前壁傾斜角2)

                ' When the vertical part rises above the slab plus haunch, the lower ends are
                ' taken as W1 and as the wall-plus-haunch thickness. Otherwise X11 and X4 are
                ' projected down the slope like X3, to the haunch top and to the slab top.
                If 寸法(enm寸法.esz前壁鉛直部高) > 寸法(enm寸法.esz底版厚) + dblthh Then
                    dblX11 = dblW1
                    dblX4 = dbl前壁厚 + dblthh
                Else
                    dblX11 = dblX1 - (dblY1 - dblthh - 寸法(enm寸法.esz底版厚)) * Math.Tan(dbl前壁傾斜角2)
                    dblX4 = dblX2 - (dblY2 - 寸法(enm寸法.esz底版厚)) * Math.Tan(dbl前壁傾斜角2)
                End If


                ' These three measure back from the total depth. Because W5 is 全奥行 minus X5, W6
                ' reduces to X5 minus X3.
                dblL3 = 寸法(enm寸法.esz全奥行) - dblX4 - dblthh / Math.Tan(dbl前壁傾斜角)
                dblW5 = 寸法(enm寸法.esz全奥行) - dblX5
                dblW6 = 寸法(enm寸法.esz全奥行) - dblW5 - dblX3

                dblW7 = dblthh / Math.Sin(dbl前壁傾斜角)

                ' x(0) sits at x 0 and height 前壁鉛直部高, while x(1) and its copy x(2) sit at the
                ' horizontal distance and the full height. Math01.CenterPoint receives the array,
                ' the count 3 and x(4), and x(5) and x(6) are then derived from x(4).
                x(0).xy(0.0#, 寸法(enm寸法.esz前壁鉛直部高))
                x(1).xy(dbl前壁鉛直部, 寸法(enm寸法.esz全高さ))
                x(2).xy(dbl前壁鉛直部, 寸法(enm寸法.esz全高さ))
                Math01.CenterPoint(x, 3, x(4))
                ' x(5) and x(6) step away from x(4) perpendicular to the wall face, by the wall
                ' thickness and by wall plus haunch. The step direction (cos θ2, -sin θ2) equals
                ' (sinθ, -cosθ), so for a vertical wall it is a horizontal step of t.
                x(5).x = x(4).x + Math.Cos(dbl前壁傾斜角2) * dbl前壁厚
                x(5).y = x(4).y - Math.Sin(dbl前壁傾斜角2) * dbl前壁厚
                x(6).x = x(4).x + Math.Cos(dbl前壁傾斜角2) * (dbl前壁厚 + dblthh)
                x(6).y = x(4).y - Math.Sin(dbl前壁傾斜角2) * (dbl前壁厚 + dblthh)

                ' Every value above is computed whatever item is requested; this Select only
                ' chooses which one to return.
                Select Case item
                    Case enm寸法2.estx21
                        dblAns = x(4).x
                    Case enm寸法2.estx22
                        dblAns = x(5).x
                    Case enm寸法2.estx23
                        dblAns = x(6).x
                    Case enm寸法2.esty21
                        dblAns = x(4).y
                    Case enm寸法2.esty22
                        dblAns = x(5).y
                    Case enm寸法2.esty23
                        dblAns = x(6).y
                    Case enm寸法2.est前壁傾斜角
                        dblAns = dbl前壁傾斜角
                    Case enm寸法2.est前壁傾斜角2
                        dblAns = dbl前壁傾斜角2

                    Case enm寸法2.estw1 '任意    '前壁側　　唯一これが前壁外側との提供距離
                        dblAns = dblW1
                    Case enm寸法2.estW2 ' ''任意
                        dblAns = dblW2
                    Case enm寸法2.estw3 '任意   '全高さより（高さ方向）底部より反転基点との交点までの距離
                        dblAns = dblW3
                    Case enm寸法2.estw4 '任意  '前壁側吊り壁の全高さからの下がり
                        dblAns = dblW4
                    Case enm寸法2.estW5 '任意　　　後趾側の全奥行きからの反転基点との交点の距離
                        dblAns = dblW5

                    Case enm寸法2.estW6 '任意　　　'後趾ハンチ上端の幅
                        dblAns = dblW6
                    Case enm寸法2.estW7 '任意　　　全巾よりの扶壁前面天端の幅
                        dblAns = dblW7

                    Case enm寸法2.estW8 '任意   　ハンチ長さ
                        dblAns = dblW8

                    Case enm寸法2.estH1 '任意  ''方向線と全高さとの交点の扶壁厚線日での全高さの低下
                        dblAns = dblH1
                    Case enm寸法2.estH2 '任意　　　'後趾側
                        dblAns = dblH2
                    Case enm寸法2.estH3 '任意　　　'前趾側ハンチ長さの高低差
                        dblAns = dblH3
                    Case enm寸法2.esth4 '任意　　　天端ハンチ
                        dblAns = dblH4

                    Case enm寸法2.estl1
                        dblAns = dblL1
                    Case enm寸法2.estl2
                        dblAns = dblL2
                    Case enm寸法2.estl3
                        dblAns = dblL3
                    Case enm寸法2.estl4
                        dblAns = dblL4

                    Case enm寸法2.estL5
                        dblAns = dblL5
                    Case enm寸法2.estl6
                        dblAns = dblL6
                    Case enm寸法2.estl7
                        dblAns = dblL7
                    Case enm寸法2.estX0
                        dblAns = dblX0
                    Case enm寸法2.estX1
                        dblAns = dblX1
                    Case enm寸法2.estX2
                        dblAns = dblX2
                    Case enm寸法2.estx3
                        dblAns = dblX3
                    Case enm寸法2.estx4
                        dblAns = dblX4
                    Case enm寸法2.estX5
                        dblAns = dblX5
                    Case enm寸法2.estX11
                        dblAns = dblX11
                    Case enm寸法2.esty1
                        dblAns = dblY1
                    Case enm寸法2.esty2
                        dblAns = dblY2

                    ' An unknown item shows a message and executes Stop, and dblAns keeps its
                    ' default 0.
                    Case Else
                        MsgBox("項目が異常です LB.寸法2()")
                        Stop
                End Select
                寸法2 = dblAns
            End Get
        End Property
        ''' <summary>
        ''' Only wall numbers 0 and 1 are accepted, and the result is the Iti field of that entry.
        ''' </summary>
        Public ReadOnly Property 検討扶壁(ByVal no As Integer) As Double
            Get
                If no < 0 Or no > 1 Then
                    MsgBox("検討扶壁番号が異常です", , "Property 検討扶壁() Error")
                    Stop
                End If
                検討扶壁 = mvar検討扶壁(no).Iti
            End Get
        End Property
        Public ReadOnly Property 形状標高(ByVal item As enm標高) As Double
            Get
                ' Entries 0 to 4 of mvar形状標高 hold the stored elevations. ブロック天端高 alone is derived,
                ' as 据付高 plus the full height; for example, 10.0 + 6.0 = 16.0.
                Select Case item
                    Case enm標高.ehk天端高
                        形状標高 = mvar形状標高(0)
                    Case enm標高.ehk据付高
                        形状標高 = mvar形状標高(1)
                    Case enm標高.ehk盛土高
                        形状標高 = mvar形状標高(2)
                    Case enm標高.ehkブロック天端高
                        形状標高 = mvar形状標高(1) + 寸法(enm寸法.esz全高さ)
                    Case enm標高.ehk裏込土境界線1
                        形状標高 = mvar形状標高(3)
                    Case enm標高.ehk裏込土境界線2
                        形状標高 = mvar形状標高(4)
                    Case Else
                        MsgBox("項目名が異常です", , "Property 形状標高() Error")
                        Stop
                End Select
            End Get
        End Property
        ''' <summary>
        ''' Shorthand for 形状標高(ehk据付高), which is mvar形状標高(1).
        ''' </summary>
        Public Function 据付高() As Double
            据付高 = 形状標高(enm標高.ehk据付高)
        End Function

        Public ReadOnly Property 検討扶壁数() As Integer
            Get
                ' The first test wins: it returns 1 when entry 0's flag is False and entry 1's
                ' flag is at least 0. Otherwise a False flag on entry 1 gives 2, and every
                ' remaining case gives 3.
                If mvar検討扶壁(0).Flg = False And mvar検討扶壁(1).Flg >= 0 Then
                    検討扶壁数 = 1
                ElseIf mvar検討扶壁(1).Flg = False Then
                    検討扶壁数 = 2
                Else
                    検討扶壁数 = 3
                End If
            End Get
        End Property
        Public ReadOnly Property 荷重土圧(ByVal no As Integer, ByVal Index As enm荷重) As Double
            Get
                ' Seismic pressures are bounded by 荷重土圧数(1), wave-drawdown ones (ekj標高引波時
                ' included) by 荷重土圧数(2), all others by 荷重土圧数(0). The upper bound is inclusive.
                If Index = enm荷重.ekj標高地震時 Or Index = enm荷重.ekj地震時 Or Index = enm荷重.ekj引波時 Or Index = enm荷重.ekj標高引波時 Then
                    If no < 0 Or no > 荷重土圧数(IIf(Index = enm荷重.ekj標高地震時 Or Index = enm荷重.ekj地震時, 1, 2)) Then
                        MsgBox("荷重番号が異常です", , "Property 荷重土圧() Error")
                        Stop
                    End If
                Else
                    If no < 0 Or no > 荷重土圧数(0) Then
                        MsgBox("荷重番号が異常です", , "Property 荷重土圧() Error")
                        Stop
                    End If
                End If
                ' Column 0 of mvar荷重土圧 holds the normal case, column 1 the seismic case and column
                ' 2 the wave-drawdown case. The 標高 items read DL and the pressure items read P.
                Select Case Index
                    Case enm荷重.ekj標高
                        荷重土圧 = mvar荷重土圧(no, 0).DL
                    Case enm荷重.ekj常時
                        荷重土圧 = mvar荷重土圧(no, 0).P
                    Case enm荷重.ekj地震時
                        荷重土圧 = mvar荷重土圧(no, 1).P
                    Case enm荷重.ekj標高地震時
                        荷重土圧 = mvar荷重土圧(no, 1).DL
                    Case enm荷重.ekj標高引波時
                        荷重土圧 = mvar荷重土圧(no, 2).DL
                    Case enm荷重.ekj引波時
                        荷重土圧 = mvar荷重土圧(no, 2).P
                    Case Else
                        MsgBox("項目名が異常です", , "Property 荷重土圧() Error")
                        Stop
                End Select

            End Get
        End Property
        ''' <summary>
        ''' Interpolates earth pressure linearly at elevation v標高 from the layer table of the chosen
        ''' case. Elevations fall as the point number grows. Layer tson owns pressure entries 2·tson
        ''' (top) and 2·tson+1 (bottom), so a jump in pressure at a layer boundary is preserved.
        ''' </summary>
        Public ReadOnly Property 荷重土圧2(ByVal v標高 As Double, ByVal item As enm荷重) As Double
            Get
                Dim tson As Integer
                Dim dbl標高差, dbl荷重差 As Double
                If item = enm荷重.ekj常時 Then
                    ' Above the top elevation the pressure is 0, and between the top and the last
                    ' change point the matching layer is interpolated. At or below the last point,
                    ' entry 層数·2 − 2 + 1 = 2·層数 − 1 is returned, which is the bottom of the
                    ' deepest layer. For example, 4 change points give 3 layers and entry 5.
                    If v標高 > 土圧標高(0, item) Then
                        荷重土圧2 = 0.0
                    ElseIf v標高 > 土圧標高(土圧荷重変化点数(0) - 1, item) Then

                        For tson = 0 To 土圧荷重層数(0) - 1
                            ' The test includes a layer's top and excludes its bottom, so an
                            ' elevation exactly on a boundary takes the lower layer's top
                            ' pressure. Example: a top at 10.0 with pressure 0 and a bottom at 6.0
                            ' with pressure 20 give 0 + (8 − 10) / (6 − 10) × 20 = 10 at v標高 8.0.
                            If 土圧標高(tson + 1, item) < v標高 And v標高 <= 土圧標高(tson, item) Then
                                dbl標高差 = 土圧標高(tson + 1, item) - 土圧標高(tson, item)
                                dbl荷重差 = 荷重土圧(tson * 2 + 1, item) - 荷重土圧(tson * 2, item)
                                荷重土圧2 = 荷重土圧(tson * 2, item) + (v標高 - 土圧標高(tson, item)) / dbl標高差 * dbl荷重差
                                Exit For
                            End If
                        Next
                    Else
                        荷重土圧2 = 荷重土圧(土圧荷重層数(0) * 2.0# - 1 * 2.0# + 1, item)
                    End If
                ElseIf item = enm荷重.ekj地震時 Then
                    ' The same interpolation runs on the seismic table, with the point count taken
                    ' from index 1.
                    If v標高 > 土圧標高(0, item) Then
                        荷重土圧2 = 0.0
                    ElseIf v標高 > 土圧標高(土圧荷重変化点数(1) - 1, item) Then
                        For tson = 0 To 土圧荷重層数(1) - 1
                            If 土圧標高(tson + 1, item) < v標高 And v標高 <= 土圧標高(tson, item) Then
                                dbl標高差 = 土圧標高(tson + 1, item) - 土圧標高(tson, item)
                                dbl荷重差 = 荷重土圧(tson * 2 + 1, item) - 荷重土圧(tson * 2, item)
                                荷重土圧2 = 荷重土圧(tson * 2, item) + (v標高 - 土圧標高(tson, item)) / dbl標高差 * dbl荷重差
                                Exit For
                            End If
                        Next
                    Else
                        荷重土圧2 = 荷重土圧(土圧荷重層数(1) * 2.0# - 1 * 2.0# + 1, item)
                    End If
                ElseIf item = enm荷重.ekj引波時 Then
                    ' The same interpolation runs on the wave-drawdown table, with the point count
                    ' taken from index 2.
                    If v標高 > 土圧標高(0, item) Then
                        荷重土圧2 = 0.0
                    ElseIf v標高 > 土圧標高(土圧荷重変化点数(2) - 1, item) Then
                        For tson = 0 To 土圧荷重層数(2) - 1
                            If 土圧標高(tson + 1, item) < v標高 And v標高 <= 土圧標高(tson, item) Then
                                dbl標高差 = 土圧標高(tson + 1, item) - 土圧標高(tson, item)
                                dbl荷重差 = 荷重土圧(tson * 2 + 1, item) - 荷重土圧(tson * 2, item)
                                荷重土圧2 = 荷重土圧(tson * 2, item) + (v標高 - 土圧標高(tson, item)) / dbl標高差 * dbl荷重差
                                Exit For
                            End If
                        Next
                    Else
                        荷重土圧2 = 荷重土圧(土圧荷重層数(2) * 2.0# - 1 * 2.0# + 1, item)
                    End If
                Else
                    ' Any other case shows a critical message and executes Stop.
                    MsgBox("項目数が異常です", vbCritical, "エラー")
                    Stop
                End If
                ' With Marume_Sw 1 the value goes through Marume.funMarume with 0.001 and 0.
                ' Otherwise Format rounds it to three decimals as text, and the assignment turns
                ' it back into a Double; for example, 12.34567 becomes "0012.346" and then 12.346.
                If Marume_Sw = 1 Then
                    荷重土圧2 = Marume.funMarume(荷重土圧2, 0.001, 0)

                Else
                    荷重土圧2 = Format(荷重土圧2, "0000.000")
                End If
            End Get
        End Property
        ''' <summary>
        ''' Layers lie between consecutive change points, so there is one fewer layer than points.
        ''' </summary>
        Public ReadOnly Property 土圧荷重層数(ByVal no As Integer) As Double
            Get
                土圧荷重層数 = 土圧荷重変化点数(no) - 1
            End Get
        End Property
        ''' <summary>
        ''' Maps an elevation point number to a table entry: point 0 is entry 0, and point n ≥ 1 is
        ''' entry 2n − 1, the bottom of layer n − 1. For example, point 3 reads entry 5. Cases other
        ''' than the three listed return 0.
        ''' </summary>
        Public ReadOnly Property 土圧標高(ByVal v標高番号 As Double, Optional ByVal item As enm荷重 = enm荷重.ekj常時) As Double
            Get
                If item = enm荷重.ekj常時 Then
                    If v標高番号 = 0 Then
                        土圧標高 = 荷重土圧(0, enm荷重.ekj標高)
                    Else
                        土圧標高 = 荷重土圧(1 + (v標高番号 - 1) * 2.0#, enm荷重.ekj標高)
                    End If
                ElseIf item = enm荷重.ekj地震時 Then
                    If v標高番号 = 0 Then
                        土圧標高 = 荷重土圧(0, enm荷重.ekj標高地震時)
                    Else
                        土圧標高 = 荷重土圧(1 + (v標高番号 - 1) * 2.0#, enm荷重.ekj標高地震時)
                    End If
                ElseIf item = enm荷重.ekj引波時 Then
                    If v標高番号 = 0 Then
                        土圧標高 = 荷重土圧(0, enm荷重.ekj標高引波時)
                    Else
                        土圧標高 = 荷重土圧(1 + (v標高番号 - 1) * 2.0#, enm荷重.ekj標高引波時)
                    End If
                End If
            End Get
        End Property

        ''' <summary>
        ''' A two-point version for residual water pressure. It gives 0 above point 0, interpolates
        ''' linearly between points 0 and 1, and returns point 1's pressure at or below point 1.
        ''' Example: elevations 5.0 and 2.0 with pressures 0 and 30 give 20 at 3.0. Unlisted cases
        ''' fall through with 0.
        ''' </summary>
        Public ReadOnly Property 荷重残留水圧2(ByVal v標高 As Double, Optional ByVal item As enm荷重 = enm荷重.ekj常時) As Double
            Get
                Dim dbl標高差, dbl荷重差 As Double
                If item = enm荷重.ekj常時 Then
                    If 荷重残留水圧(0, enm荷重.ekj標高) < v標高 Then
                        荷重残留水圧2 = 0.0
                    ElseIf 荷重残留水圧(1, enm荷重.ekj標高) < v標高 Then
                        dbl標高差 = 荷重残留水圧(1, enm荷重.ekj標高) - 荷重残留水圧(0, enm荷重.ekj標高)
                        dbl荷重差 = 荷重残留水圧(1, enm荷重.ekj水圧) - 荷重残留水圧(0, enm荷重.ekj水圧)
                        荷重残留水圧2 = 荷重残留水圧(0, enm荷重.ekj水圧) + (v標高 - 荷重残留水圧(0, enm荷重.ekj標高)) / dbl標高差 * dbl荷重差
                    Else
                        荷重残留水圧2 = 荷重残留水圧(1, enm荷重.ekj水圧)
                    End If
                ElseIf item = enm荷重.ekj地震時 Then
                    If 荷重残留水圧(0, enm荷重.ekj標高地震時) < v標高 Then
                        荷重残留水圧2 = 0.0
                    ElseIf 荷重残留水圧(1, enm荷重.ekj標高地震時) < v標高 Then
                        dbl標高差 = 荷重残留水圧(1, enm荷重.ekj標高地震時) - 荷重残留水圧(0, enm荷重.ekj標高地震時)
                        dbl荷重差 = 荷重残留水圧(1, enm荷重.ekj水圧地震時) - 荷重残留水圧(0, enm荷重.ekj水圧地震時)
                        荷重残留水圧2 = 荷重残留水圧(0, enm荷重.ekj水圧地震時) + (v標高 - 荷重残留水圧(0, enm荷重.ekj標高地震時)) / dbl標高差 * dbl荷重差
                    Else
                        荷重残留水圧2 = 荷重残留水圧(1, enm荷重.ekj水圧地震時)
                    End If
                ElseIf item = enm荷重.ekj引波時 Then
                    If 荷重残留水圧(0, enm荷重.ekj標高引波時) < v標高 Then
                        荷重残留水圧2 = 0.0
                    ElseIf 荷重残留水圧(1, enm荷重.ekj標高引波時) < v標高 Then
                        dbl標高差 = 荷重残留水圧(1, enm荷重.ekj標高引波時) - 荷重残留水圧(0, enm荷重.ekj標高引波時)
                        dbl荷重差 = 荷重残留水圧(1, enm荷重.ekj水圧引波時) - 荷重残留水圧(0, enm荷重.ekj水圧引波時)
                        荷重残留水圧2 = 荷重残留水圧(0, enm荷重.ekj水圧引波時) + (v標高 - 荷重残留水圧(0, enm荷重.ekj標高引波時)) / dbl標高差 * dbl荷重差
                    Else
                        荷重残留水圧2 = 荷重残留水圧(1, enm荷重.ekj水圧引波時)
                    End If
                End If
                ' Results below 0.0001, negatives included, are cleared to 0. Unlike 荷重土圧2, there
                ' is no Format step when Marume_Sw is not 1.
                If 荷重残留水圧2 < 0.0001 Then
                    荷重残留水圧2 = 0.0

                End If
                If Marume_Sw = 1 Then
                    荷重残留水圧2 = Marume.funMarume(荷重残留水圧2, 0.001, 0)
                End If

            End Get
        End Property
        Public ReadOnly Property 荷重残留水圧(ByVal no As Integer, ByVal Index As enm荷重) As Double
            Get
                ' Each case holds only points 0 and 1, in column 0 for normal, 1 for seismic and 2
                ' for wave drawdown. The 標高 items read DL and the 水圧 items read P.
                If no < 0 Or no > 1 Then
                    MsgBox("荷重番号が異常です", , "Property 荷重残留水圧() Error")
                    Stop
                End If
                Select Case Index
                    Case enm荷重.ekj標高
                        荷重残留水圧 = mvar荷重残留水圧(no, 0).DL
                    Case enm荷重.ekj水圧
                        荷重残留水圧 = mvar荷重残留水圧(no, 0).P
                    Case enm荷重.ekj標高地震時
                        荷重残留水圧 = mvar荷重残留水圧(no, 1).DL
                    Case enm荷重.ekj水圧地震時
                        荷重残留水圧 = mvar荷重残留水圧(no, 1).P
                    Case enm荷重.ekj標高引波時
                        荷重残留水圧 = mvar荷重残留水圧(no, 2).DL
                    Case enm荷重.ekj水圧引波時
                        荷重残留水圧 = mvar荷重残留水圧(no, 2).P
                    Case Else
                        MsgBox("項目名が異常です", , "Property 荷重残留水圧() Error")
                        Stop
                End Select

            End Get
        End Property
    End Structure
End Module
