' Read-only (and one read/write) accessors for the LB_Para parameter structure. They turn stored
' fields and dimension lookups into hanging-rebar geometry, front-wall check positions, uplift and
' ground-reaction values, a three-point drawdown-pressure table and display format strings.
' comp検討前壁 chains the others: it takes a check position from 検討前壁, gathers earth, residual-water,
' drawdown and dynamic water pressures at that elevation, and picks a governing load. It then
' derives slab moments and shears and computes working-stress section results for two
' reinforcement faces. Every selector rejects an unknown index or item with a message box and a
' Stop. Most results are rounded to 0.001 only when the module flag Marume_Sw is 1.
Partial Module mdl構造体LB

    Partial Structure LB_Para
#Region "///// プロパティ /////"

        '///// < Property 吊筋() > ///////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        ReadOnly Property 吊筋(ByVal item As LEnum.etk吊筋) As Double
            Get
                ' Assigning Nothing to a Double gives 0, so buf stays 0 if no Case below assigns
                ' it.
                Dim buf As Double = Nothing
                ' Every point is created up front because the etkX2 branch writes the x and y
                ' fields of PT(0) to PT(2) directly.
                Dim PT(10) As CPoint : For i = 0 To PT.Length - 1 : PT(i) = New CPoint : Next


                ' 形状種類 2 uses the inclined-wall geometry in the Else branch; every other shape
                ' value measures from the footing and full height.
                If Me.形状種類 <> 2 Then
                    Select Case item
                        Case LEnum.etk吊筋.etkl : buf = Me.mvar吊筋l
                        Case LEnum.etk吊筋.etkb : buf = Me.mvar吊筋b
                        Case LEnum.etk吊筋.etkh1 : buf = Me.mvar吊筋h1
                        Case LEnum.etk吊筋.etkh2 : buf = Me.mvar吊筋h2
                        Case LEnum.etk吊筋.etkX0 : buf = Me.mvar吊筋x0
                        ' Horizontal position of the front-wall centreline: footing length plus
                        ' half the wall thickness.
                        Case LEnum.etk吊筋.etkX1 : buf = Me(LEnum.enm寸法.eszフーチング長) + Me(LEnum.enm寸法.esz前壁厚) / 2
                        Case LEnum.etk吊筋.etkX2
                            ' This condition on NFhk and 吊筋数 is repeated for etkY2, so X2 and Y2
                            ' always take their special values together.
                            If (Me.NFhk = 0 And Me.吊筋数 = 0) Or (Me.NFhk = 1 And Me.吊筋数 = 1) Or (Me.NFhk = 1 And Me.吊筋数 = 2) Then
                                ' When 吊筋状態 is 1, or the NFhk/吊筋数 pair does not match, X2 is
                                ' measured back from the full depth by 吊筋l.
                                If Me.吊筋状態 = 1 Then
                                    buf = Me(LEnum.enm寸法.esz全奥行) - Me.mvar吊筋l
                                Else
                                    ' PT(0) is the top of the buttress at full height and PT(1)
                                    ' the rear end at base thickness plus buttress back height.
                                    ' PT(2) gives the target height 吊筋h2, and PT(2).x is read back
                                    ' after 直線補間 as the x on that sloping edge.
                                    PT(0).x = Me(LEnum.enm寸法.eszフーチング長) + Me(LEnum.enm寸法.esz前壁厚) + Me(LEnum.enm寸法.esz扶壁頂長)
                                    PT(0).y = Me(LEnum.enm寸法.esz全高さ)
                                    PT(1).x = Me(LEnum.enm寸法.esz全奥行)
                                    PT(1).y = Me(LEnum.enm寸法.esz底版厚) + Me(LEnum.enm寸法.esz扶壁背高)
                                    PT(2).x = 0.0000000001 : PT(2).y = Me.mvar吊筋h2
                                    Math01.直線補間(PT(0), PT(1), PT(2))
                                    buf = PT(2).x
                                End If
                            Else
                                buf = Me(LEnum.enm寸法.esz全奥行) - Me.mvar吊筋l
                            End If
                        Case LEnum.etk吊筋.etkY0 : buf = Me(LEnum.enm寸法.esz全高さ) + Me.mvar吊筋h1
                        Case LEnum.etk吊筋.etkY1 : buf = Me(LEnum.enm寸法.esz全高さ)
                        Case LEnum.etk吊筋.etkY2
                            If (Me.NFhk = 0 And Me.吊筋数 = 0) Or (Me.NFhk = 1 And Me.吊筋数 = 1) Or (Me.NFhk = 1 And Me.吊筋数 = 2) Then
                                buf = Me.mvar吊筋h2
                            Else
                                buf = Me(LEnum.enm寸法.esz底版厚)
                            End If
                        Case Else : MsgBox("項目が異常です LB.吊筋()") : Stop
                    End Select
                Else
                    ' The wall angle is passed straight to Math.Tan below, so it must be in
                    ' radians. An angle of zero makes etkX1 divide by zero.
                    Dim dblθ As Double = Me.寸法2(LEnum.enm寸法2.est前壁傾斜角)
                    Select Case item
                        Case LEnum.etk吊筋.etkl : buf = Me.mvar吊筋l
                        Case LEnum.etk吊筋.etkb : buf = Me.mvar吊筋b
                        Case LEnum.etk吊筋.etkh1 : buf = Me.mvar吊筋h1
                        Case LEnum.etk吊筋.etkh2 : buf = Me.mvar吊筋h2
                        Case LEnum.etk吊筋.etkX0 : buf = Me.mvar吊筋x0
                        ' Horizontal offset of the inclined wall at height 吊筋h2 above its vertical
                        ' part: rise divided by tan θ.
                        Case LEnum.etk吊筋.etkX1 : buf = (Me.mvar吊筋h2 - Me(LEnum.enm寸法.esz前壁鉛直部高)) / Math.Tan(dblθ)
                        Case LEnum.etk吊筋.etkX2 : buf = Me(LEnum.enm寸法.esz全奥行) - Me.mvar吊筋l
                        Case LEnum.etk吊筋.etkY0 : buf = Me.寸法2(LEnum.enm寸法2.esty2) + Me.mvar吊筋h1
                        Case LEnum.etk吊筋.etkY1 : buf = Me.mvar吊筋h2
                        Case LEnum.etk吊筋.etkY2 : buf = Me.寸法2(LEnum.enm寸法2.esty2)
                        Case Else : MsgBox("項目が異常です LB.吊筋()") : Stop
                    End Select
                End If

                ' Rounding is applied once to whichever item was selected, with the same step of
                ' 0.001 for lengths and positions alike.
                If mdl構造体LB.Marume_Sw = 1 Then buf = Marume.funMarume(buf, 0.001, 0)
                Return buf
            End Get
        End Property
#End Region

        '///// < Property 検討前壁() > ///////////////////////////////////////////////////////////////////////////////////////////////////////
        ReadOnly Property [検討前壁](ByVal no As Integer) As Double
            Get
                ' Only positions 0 to 3 are accepted, which matches the four comp検討前壁 check
                ' points.
                Select Case no
                    Case 0, 1, 2, 3 'OK
                    Case Else : MsgBox("検討前壁番号が異常です", MsgBoxStyle.OkOnly, "Property 検討前壁() Error") : Stop
                End Select
                ' The stored position Iti is what comp検討前壁 turns into an elevation by adding the
                ' installation height and base thickness.
                Dim Buf As Double = Me.mvar検討前壁(no).Iti
                Return Buf
            End Get
        End Property
        '///// < Property 荷重揚圧力() > ///////////////////////////////////////////////////////////////////////////////////////////////////////
        ReadOnly Property [荷重揚圧力](ByVal item As LEnum.eap揚圧力) As Double
            Get
                ' Returns either the stored uplift intensity or the distance; the G variant reads
                ' a separate pair of fields kept in parallel.
                Dim Buf As Double
                Select Case item
                    Case LEnum.eap揚圧力.eap強度 : Buf = Me.mvar荷重揚圧力強度
                    Case LEnum.eap揚圧力.eap距離 : Buf = Me.mvar荷重揚圧力距離
                    Case Else : MsgBox("項目名が異常です", MsgBoxStyle.OkOnly, "Property 荷重揚圧力() Error") : Stop
                End Select
                Return Buf
            End Get
        End Property
        '///// < Property 荷重揚圧力G() > ///////////////////////////////////////////////////////////////////////////////////////////////////////
        ReadOnly Property [荷重揚圧力G](ByVal item As LEnum.eap揚圧力) As Double
            Get
                Dim Buf As Double
                Select Case item
                    Case LEnum.eap揚圧力.eap強度 : Buf = Me.mvar荷重揚圧力強度G
                    Case LEnum.eap揚圧力.eap距離 : Buf = Me.mvar荷重揚圧力距離G
                    Case Else : MsgBox("項目名が異常です", MsgBoxStyle.OkOnly, "Property 荷重揚圧力G() Error") : Stop
                End Select
                Return Buf
            End Get
        End Property

        ''' <summary>
        ''' Gives four horizontal stations across the base, measured from its front edge. TeiSt 0
        ''' measures station 1 to the front wall centre and any other value to the footing end.
        ''' Station 2 adds half the base beyond station 1, and station 3 is the full depth.
        ''' </summary>
        ReadOnly Property comp底版位置(ByVal no As Integer) As Double
            Get
                Dim buf As Double
                Select Case no
                    Case 0 : buf = 0
                    Case 1
                        If Me.TeiSt = 0 Then
                            buf = Me(LEnum.enm寸法.eszC前壁水平中央)
                        Else
                            buf = Me(LEnum.enm寸法.eszフーチング長)
                        End If
                    Case 2
                        If Me.TeiSt = 0 Then
                            buf = Me(LEnum.enm寸法.eszC前壁水平中央) + Me(LEnum.enm寸法.eszC底版半分)
                        Else
                            buf = Me(LEnum.enm寸法.eszフーチング長) + Me(LEnum.enm寸法.eszC底版半分)
                        End If
                    Case 3 : buf = Me(LEnum.enm寸法.esz全奥行)
                    Case Else : MsgBox("項目名が異常です", MsgBoxStyle.OkOnly, "Property comp底版位置() Error") : Stop
                End Select
                Return buf
            End Get
        End Property

        '///// < Property 荷重地盤反力() > ///////////////////////////////////////////////////////////////////////////////////////////////////////
        ReadOnly Property [荷重地盤反力](ByVal no As Integer, ByVal Index As LEnum.enm荷重) As Double
            Get
                ' Ground reaction is held at three points, each with a normal, seismic and
                ' drawdown value chosen by Index.
                Select Case no
                    Case 0, 1, 2 'OK
                    Case Else : MsgBox("荷重番号が異常です", MsgBoxStyle.OkOnly, "Property 荷重地盤反力() Error") : Stop
                End Select
                Dim Buf As Double
                Select Case Index
                    Case LEnum.enm荷重.ekj常時 : Buf = Me.mvar荷重地盤反力(no).常時
                    Case LEnum.enm荷重.ekj地震時 : Buf = Me.mvar荷重地盤反力(no).地震時
                    Case LEnum.enm荷重.ekj引波時 : Buf = Me.mvar荷重地盤反力(no).引波時
                    Case Else : MsgBox("項目名が異常です", MsgBoxStyle.OkOnly, "Property 荷重地盤反力() Error") : Stop
                End Select
                Return Buf
            End Get
        End Property
        ''' <summary>
        ''' Three-point table of drawdown water pressure: DL holds the elevation and P the pressure
        ''' at each point. 荷重引波圧2 interpolates between them.
        ''' </summary>
        Property [荷重引波圧](ByVal no As Integer, ByVal Index As LEnum.enm荷重) As Double
            Get
                Select Case no
                    Case 0, 1, 2 'OK
                    Case Else : MsgBox("荷重番号が異常です", MsgBoxStyle.OkOnly, "Property Get 荷重引波圧() Error") : Stop
                End Select
                Dim Buf As Double
                Select Case Index
                    Case LEnum.enm荷重.ekj標高 : Buf = Me.mvar荷重引波圧(no).DL
                    Case LEnum.enm荷重.ekj水圧 : Buf = Me.mvar荷重引波圧(no).P
                    Case Else : MsgBox("項目名が異常です", MsgBoxStyle.OkOnly, "Property Get 荷重引波圧() Error") : Stop
                End Select
                Return Buf
            End Get
            Set(ByVal value As Double)
                ' The setter uses the same 0 to 2 range check as the getter before writing DL or
                ' P.
                Select Case no
                    Case 0, 1, 2 'OK
                    Case Else : MsgBox("荷重番号が異常です", MsgBoxStyle.OkOnly, "Property Set 荷重引波圧() Error") : Stop
                End Select
                Select Case Index
                    Case LEnum.enm荷重.ekj標高 : Me.mvar荷重引波圧(no).DL = value
                    Case LEnum.enm荷重.ekj水圧 : Me.mvar荷重引波圧(no).P = value
                    Case Else : MsgBox("項目名が異常") : MsgBox("項目名が異常です", MsgBoxStyle.OkOnly, "Property Set 荷重引波圧() Error") : Stop
                End Select
            End Set
        End Property
        ''' <summary>
        ''' Pressure at a given elevation, read from the three-point table. The table must be
        ''' entered with DL(0) &gt; DL(1) &gt; DL(2), top to bottom. Above DL(0) the pressure is 0,
        ''' and at or below DL(2) it is P(2).
        ''' </summary>
        ReadOnly Property 荷重引波圧2(v標高 As Double) As Double

            Get
                Dim buf As Double
                If v標高 > Me.荷重引波圧(0, LEnum.enm荷重.ekj標高) Then
                    buf = 0
                ElseIf v標高 > Me.荷重引波圧(2, LEnum.enm荷重.ekj標高) Then
                    ' Linear interpolation within the segment that holds v標高. Example: DL = 5, 3,
                    ' 1 and P = 0, 10, 20 with v標高 = 4 use segment 0, so 0 + (4−5)/(3−5)·10 = 5.
                    ' The strict < on the lower bound keeps DL差 nonzero. If the table is not
                    ' descending, no segment matches and buf stays 0.
                    For i = 0 To 1
                        If Me.荷重引波圧(i + 1, LEnum.enm荷重.ekj標高) < v標高 And v標高 <= Me.荷重引波圧(i, LEnum.enm荷重.ekj標高) Then
                            Dim DL差 As Double = Me.荷重引波圧(i + 1, LEnum.enm荷重.ekj標高) - Me.荷重引波圧(i, LEnum.enm荷重.ekj標高)
                            Dim P差 As Double = Me.荷重引波圧(i + 1, LEnum.enm荷重.ekj水圧) - Me.荷重引波圧(i, LEnum.enm荷重.ekj水圧)
                            buf = Me.荷重引波圧(i, LEnum.enm荷重.ekj水圧) + (v標高 - Me.荷重引波圧(i, LEnum.enm荷重.ekj標高)) / DL差 * P差
                            Exit For
                        End If
                    Next
                Else
                    buf = Me.荷重引波圧(2, LEnum.enm荷重.ekj水圧)
                End If
                If mdl構造体LB.Marume_Sw = 1 Then
                    buf = Marume.funMarume(buf, 0.001, 0)
                Else
                    ' Without the rounding flag, the value is formatted to three decimals and the
                    ' string is converted back to Double, which also rounds it to 0.001.
                    buf = Format(buf, "0000.000")
                End If

                Return buf
            End Get
        End Property
        ''' <summary>
        ''' Effective unit weight used as a ground load: unit weight 1 minus unit weight 2.
        ''' </summary>
        ReadOnly Property 盤重() As Double
            Get
                ' Unit weight 1 minus unit weight 2.
                Dim buf As Double = Me.単重(1) - Me.単重(2)
                Return buf
            End Get
        End Property
        ''' <summary>
        ''' The fmt properties only expose stored format strings used when values are printed.
        ''' </summary>
        Public ReadOnly Property fmt標高() As String
            Get
                Return Me.mvarfmt標高
            End Get
        End Property
        Public ReadOnly Property fmt荷重() As String
            Get
                Return Me.mvarfmt荷重
            End Get
        End Property
        Public ReadOnly Property fmt寸法() As String
            Get
                Return Me.mvarfmt寸法
            End Get
        End Property
        Public ReadOnly Property fmt寸法2() As String
            Get
                Return Me.mvarfmt寸法2
            End Get
        End Property
        Public ReadOnly Property fmtかぶり() As String
            Get
                Return Me.mvarfmtかぶり
            End Get
        End Property
        Public ReadOnly Property fmt許容() As String
            Get
                Return Me.mvarfmt許容
            End Get
        End Property
        Public ReadOnly Property fmt許容2() As String
            Get
                Return Me.mvarfmt許容2
            End Get
        End Property
        Public ReadOnly Property fmt単重() As String
            Get
                Return Me.mvarfmt単重
            End Get
        End Property
        ReadOnly Property fmt潮位() As String
            Get
                Return Me.mvarfmt潮位
            End Get
        End Property
        ''' <summary>
        ''' Load number 0 always maps to the normal case. Any other number maps to seismic when
        ''' 検討パターン is 1 and to drawdown otherwise.
        ''' </summary>
        ReadOnly Property [Target荷重](ByVal vLoadNo As LEnum.enm荷重番号) As LEnum.enm荷重
            Get

                If vLoadNo = 0 Then
                    ' Assigning to the property name sets the value the Get returns.
                    Target荷重 = LEnum.enm荷重.ekj常時
                ElseIf Me.検討パターン = 1 Then
                    Target荷重 = LEnum.enm荷重.ekj地震時
                Else
                    Target荷重 = LEnum.enm荷重.ekj引波時
                End If
            End Get
        End Property
        ''' <summary>
        ''' Full front-wall slab check at position no. item chooses which intermediate or final
        ''' value is returned, so every call repeats the whole calculation. Index 0 of the per-face
        ''' arrays uses 前壁鉄筋種別, 前壁鉄筋ピッチ and かぶり(1). Index 1 uses the 海側 bar data and かぶり(0).
        ''' </summary>
        ReadOnly Property comp検討前壁(ByVal no As Integer, ByVal item As mdlTypedef.enm検討前壁) As Double

            Get
                Select Case no
                    Case 0, 1, 2, 3 'OK
                    Case Else : MsgBox("検討前壁番号が異常です", MsgBoxStyle.OkOnly, "Property comp検討前壁() Error") : Stop
                End Select
                Dim buf As Double
                ' A stored position exactly equal to 1e-10 short-circuits. That value is returned
                ' as is, whatever item was asked for.
                If Me.検討前壁(no) = 0.0000000001 Then
                    buf = Me.検討前壁(no)
                    Return buf
                End If

                Dim 標高 As Double '作用位置（標高）:変数（上から目視）
                Dim 長さ As Double '作用巾:長さ（LBとLFで計算方法が違う
                Dim 常時(2) As Double '荷重強度（常時）
                Dim 地震時(2) As Double '荷重強度（地震時）
                Dim 残留水圧(2) As Double '荷重強度（残留水圧）
                Dim 引波時(2) As Double '荷重強度（引き波時）
                Dim 引波圧(2) As Double '荷重強度（引波時）
                Dim 動水圧y As Double
                Dim 動水圧強度 As Double '動水圧強度（地震時）
                Dim 合成常時未補正(2) As Double '荷重強度（常時）
                Dim 合成非常時未補正(2) As Double '荷重強度（非常時）
                Dim 合成常時(2) As Double '合成荷重強度（常時）
                Dim 合成非常時(2) As Double '合成荷重強度（非常時）
                Dim 荷重(2) As Double '合成荷重強度（非常時・補正後）
                Dim Mo(2) As Double '曲げモーメント(はり理論)
                Dim Qo(2) As Double 'せん断力（はり理論）
                Dim 単位巾(2) As Double
                Dim dblh(2) As Double '版厚（スラブ:はり理論）
                Dim Ec(2) As Double 'かぶり（スラブ:はり理論）
                Dim dblda(2) As Double '有効高（スラブ:はり理論）
                Dim dblAt(2) As Double '断面積（スラブ:はり理論）
                Dim ps(2) As Double '鉄筋比（スラブ:はり理論）
                Dim n(2) As Double '定数（スラブ:はり理論）
                Dim k(2) As Double '中立軸比（スラブ:はり理論）
                Dim j(2) As Double '定数（スラブ:はり理論）
                Dim σs(2) As Double '鉄筋応力度（スラブ:はり理論）
                Dim σc(2) As Double
                Dim τc(2) As Double
                Dim τ0(2) As Double
                '----------------------------------------------------------

                Dim z(2) As Double
                Dim dbl張出長 As Double
                Dim 検討前壁長 As Double
                Dim 距離(2) As Double

                標高 = Me.検討前壁(no) + Me.据付高 + Me(LEnum.enm寸法.esz底版厚) '前壁スラブ中央位置

                長さ = Me(LEnum.enm寸法.esz全巾) / 2

                常時(0) = Me.荷重土圧2(標高, LEnum.enm荷重.ekj常時) '荷重(kgf/m2)
                地震時(0) = Me.荷重土圧2(標高, LEnum.enm荷重.ekj地震時) '荷重(kgf/m2)
                残留水圧(0) = Me.荷重残留水圧2(標高, LEnum.enm荷重.ekj常時) '荷重(kgf/m2)
                引波時(0) = Me.荷重土圧2(標高, LEnum.enm荷重.ekj引波時) '荷重(kgf/m2)
                残留水圧(1) = Me.荷重残留水圧2(標高, LEnum.enm荷重.ekj引波時) '荷重(kgf/m2)
                引波圧(0) = Me.荷重引波圧2(標高) '荷重(kgf/m2)


                ' The values returned for ekf動水圧y and ekf動水圧強度 come from this call; nothing else
                ' in this property assigns them.
                DousuiK(標高, 動水圧y, 動水圧強度) '荷重(kN/m2)

                合成常時未補正(0) = 常時(0) + 残留水圧(0)
                ' Patterns other than 2 build the extraordinary load from seismic earth pressure
                ' plus 残留水圧(1). Dynamic water pressure is added only when DsSw is nonzero. Pattern
                ' 2 uses the drawdown earth pressure plus drawdown pressure, with residual water
                ' pressure only when 残留水圧考慮 is True.
                If Me.検討パターン <> 2 Then
                    If mdl変数.LB.DsSw = 0 Then
                        合成非常時未補正(1) = 地震時(0) + 残留水圧(1)
                    Else
                        合成非常時未補正(1) = 地震時(0) + 残留水圧(1) + 動水圧強度
                    End If
                Else
                    If Me.残留水圧考慮 = False Then
                        合成非常時未補正(1) = 引波時(0) + 引波圧(0)
                    Else
                        合成非常時未補正(1) = 引波時(0) + 残留水圧(1) + 引波圧(0)
                    End If
                End If


                ' For the inclined-wall shape, both combined loads are scaled by cos of 前壁傾斜角2
                ' before they are compared.
                If Me.形状種類 = 2 Then
                    合成常時(0) = 合成常時未補正(0) * Math.Cos(Me.寸法2(LEnum.enm寸法2.est前壁傾斜角2))
                    合成非常時(1) = 合成非常時未補正(1) * Math.Cos(Me.寸法2(LEnum.enm寸法2.est前壁傾斜角2))
                Else
                    合成常時(0) = 合成常時未補正(0)
                    合成非常時(1) = 合成非常時未補正(1)
                End If


                If mdl構造体LB.Marume_Sw = 1 Then
                    合成常時(0) = Marume.funMarume(合成常時(0), 0.001, 0)
                    合成非常時(1) = Marume.funMarume(合成非常時(1), 0.001, 0)
                End If

                Dim dbl許容2 As Double

                ' The extraordinary load is divided by 1.5, or by 1 for pattern 2, so it can be
                ' compared with the normal load. Example: normal 20 and extraordinary 45 under
                ' pattern 1 give 45/1.5 = 30 > 20, so 30 governs. Pattern 0 ignores the
                ' extraordinary case.
                dbl許容2 = IIf(検討パターン = 2, 1, 1.5)
                If 検討パターン = 0 Then
                    荷重(0) = 合成常時(0)
                Else
                    荷重(0) = IIf(合成常時(0) > 合成非常時(1) / dbl許容2, 合成常時(0), 合成非常時(1) / dbl許容2)
                End If

                If mdl構造体LB.Marume_Sw = 1 Then
                    荷重(0) = Marume.funMarume(荷重(0), 0.001, 0)
                End If


                '曲げモーメント（mでとる）
                If mdl変数.LB.NFhk = 0 Then
                    ' With NFhk 0 the wall is treated as a cantilever of half the full width. Only
                    ' index 0 is set, so the 海 results Mo(1) and Qo(1) stay 0. Example: load 10
                    ' and length 2 give Mo = 20 and Qo = 20.
                    Mo(0) = (荷重(0)) * 長さ ^ 2 / 2
                    Qo(0) = 荷重(0) * 長さ
                    If mdl構造体LB.Marume_Sw = 1 Then
                        Mo(0) = Marume.funMarume(Mo(0), 0.001, 0)
                        Qo(0) = Marume.funMarume(Qo(0), 0.001, 0)
                    End If
                Else

                    ' Buttressed case: span l is the buttress spacing and a is the overhang. Mo(0)
                    ' is the negative support moment and Mo(1) the positive span moment. The
                    ' overhang and spacing are read only here, so ekf張出長 and ekf扶壁間隔 return 0 when
                    ' NFhk is 0.
                    dbl張出長 = Me(LEnum.enm寸法.esz張出長)
                    検討前壁長 = Me(LEnum.enm寸法.esz扶壁間長)         '長さ（扶壁間長）
                    If mdl変数.LB.扶壁二枚単純ばりSw <> 1 Then
                        ' Example: load 10, l = 3 and a = 1 give Mo(1) = 10·(9−4)/8 = 6.25 and
                        ' Mo(0) = −5.
                        Mo(1) = 荷重(0) * (検討前壁長 ^ 2 - 4 * dbl張出長 ^ 2) / 8
                        Mo(0) = -荷重(0) * dbl張出長 ^ 2 / 2


                    Else '扶壁二枚単純ばり
                        ' The alternative uses fixed-end-style coefficients of l²/24 for the span
                        ' and −l²/12 for the support.
                        Mo(1) = 荷重(0) * (検討前壁長 ^ 2) / 24
                        Mo(0) = -荷重(0) * (検討前壁長 ^ 2) / 12
                    End If
                    ' A long overhang can make the span moment negative. With a = 2 in the example
                    ' above, Mo(1) = −8.75 is below −5, so Mo(0) becomes −8.75 and Mo(1) is
                    ' cleared to 0.
                    If Mo(1) < 0 Then
                        If Mo(1) < Mo(0) Then
                            Mo(0) = Mo(1)
                        End If
                        Mo(1) = 0
                    End If

                    ' The support shears are equal and opposite, half the load on one span. Only
                    ' their magnitude is used below, through Math.Abs.
                    Qo(1) = 荷重(0) * 検討前壁長 / 2
                    Qo(0) = -荷重(0) * 検討前壁長 / 2
                    If mdl構造体LB.Marume_Sw = 1 Then
                        Mo(0) = Marume.funMarume(Mo(0), 0.001, 0)
                        Mo(1) = Marume.funMarume(Mo(1), 0.001, 0)
                        Qo(0) = Marume.funMarume(Qo(0), 0.001, 0)
                        Qo(1) = Marume.funMarume(Qo(1), 0.001, 0)
                    End If
                End If


                Dim n版 As Integer
                Dim n版2 As Integer
                ' i = 0 checks Mo(0) and Qo(0) with the first bar data; i = 1 checks Mo(1) and
                ' Qo(1) with the 海側 bar data. Each face uses a 100 cm strip and a modular ratio of
                ' 15.
                For i As Integer = 0 To 1

                    単位巾(i) = 100 '単位巾（cm）
                    n(i) = 15 'デフォルト15

                    ' The wall thickness is multiplied by 100 to express it in cm, so 前壁厚 is taken
                    ' to be in metres.
                    dblh(i) = Me(LEnum.enm寸法.esz前壁厚) * 100 '版厚（cm）

                    '本数の大きい方の種類の鉄筋径とする。
                    If i = 0 Then
                        ' The larger bar-type number becomes n版 and sets the cover. n版2 is the
                        ' other type, and a type of 0 makes it reuse the first diameter.
                        If Me.前壁鉄筋種別(no, 0) >= Me.前壁鉄筋種別(no, 1) Then
                            n版 = Me.前壁鉄筋種別(no, 0)
                            n版2 = Me.前壁鉄筋種別(no, 1)
                        Else
                            n版 = Me.前壁鉄筋種別(no, 1)
                            n版2 = Me.前壁鉄筋種別(no, 0)
                        End If


                    Else
                        If Me.前壁鉄筋種別海側(no, 0) >= Me.前壁鉄筋種別海側(no, 1) Then
                            n版 = Me.前壁鉄筋種別海側(no, 0)
                            n版2 = Me.前壁鉄筋種別海側(no, 1)
                        Else
                            n版 = Me.前壁鉄筋種別海側(no, 1)
                            n版2 = Me.前壁鉄筋種別海側(no, 0)
                        End If

                    End If

                    距離(1) = mdlTypedef1.鉄筋径(n版, LEnum.eti鉄筋Info.実径)
                    距離(2) = IIf(n版2 > 0, mdlTypedef1.鉄筋径(n版2, LEnum.eti鉄筋Info.実径), 距離(1))

                    If i = 0 Then


                        ' Unless an explicit effective cover is switched on, small bars (n版 ≤
                        ' Kaburi_Max) add a flat 1 cm to the cover. Larger bars add the bar radius
                        ' in cm (diameter/20) and round to 0.1.
                        If mdl変数.LB.有効かぶりSw = 0 Then
                            If n版 <= mdl構造体LB.Kaburi_Max Then
                                Ec(i) = Me.かぶり(1) + 1
                            Else
                                Ec(i) = Marume.funMarume(Me.かぶり(1) + 距離(1) / 20, 0.1, 2)
                            End If
                        Else
                            Ec(i) = Me.有効かぶり(1)
                        End If

                    Else
                        If mdl変数.LB.有効かぶりSw = 0 Then
                            If n版 <= mdl構造体LB.Kaburi_Max Then
                                Ec(i) = Me.かぶり(0) + 1
                            Else
                                Ec(i) = Marume.funMarume(Me.かぶり(0) + 距離(1) / 20, 0.1, 2)
                            End If
                        Else
                            Ec(i) = Me.有効かぶり(0)
                        End If
                    End If

                    ' Effective depth is thickness minus the cover to the bar centre, both in cm.
                    dblda(i) = dblh(i) - Ec(i) '有効高（cm）

                    If i = 0 Then
                        ' A zero pitch is treated as no reinforcement. Area and perimeter become
                        ' 0, and the zero-denominator guards below then give zero stresses.
                        If Me.前壁鉄筋ピッチ(no) = 0 Then
                            dblAt(i) = 0
                            z(i) = 0
                        Else
                            ' Each bar type contributes one bar's area, π(d/20)² in cm² for a
                            ' diameter d in mm, times 500/pitch. Example: d = 19 at pitch 125
                            ' gives 2.835 × 4 ≈ 11.34 cm² per type.
                            dblAt(i) = (距離(1) / 20) ^ 2 * Math.PI * 500 / Me.前壁鉄筋ピッチ(no) + (距離(2) / 20) ^ 2 * Math.PI * 500 / Me.前壁鉄筋ピッチ(no)
                            ' Perimeter uses each bar's circumference πd/10 in cm, rounded to
                            ' whole units, with the same 500/pitch count as the area.
                            z(i) = Marume.funMarume(距離(1) / 10 * Math.PI, 1, 0) * 500 / Me.前壁鉄筋ピッチ(no) + Marume.funMarume(距離(2) / 10 * Math.PI, 1, 0) * 500 / Me.前壁鉄筋ピッチ(no)
                        End If
                    Else
                        If Me.前壁鉄筋ピッチ海側(no) = 0 Then
                            dblAt(i) = 0
                            z(i) = 0
                        Else
                            dblAt(i) = (距離(1) / 20) ^ 2 * Math.PI * 500 / Me.前壁鉄筋ピッチ海側(no) + (距離(2) / 20) ^ 2 * Math.PI * 500 / Me.前壁鉄筋ピッチ海側(no)
                            z(i) = Marume.funMarume(距離(1) / 10 * Math.PI, 1, 0) * 500 / Me.前壁鉄筋ピッチ海側(no) + Marume.funMarume(距離(2) / 10 * Math.PI, 1, 0) * 500 / Me.前壁鉄筋ピッチ海側(no)

                        End If
                    End If

                    If mdl構造体LB.Marume_Sw = 1 Then
                        dblAt(i) = Marume.funMarume(dblAt(i), 0.01, 0) '鉄筋量(cm2)
                        z(i) = Marume.funMarume(z(i), 0.01, 0)

                    End If

                    ' Steel ratio is area over effective depth times strip width. It is 0 when the
                    ' depth is 0, so k and j fall back to 0 and 1.
                    If dblda(i) * 単位巾(i) = 0 Then
                        ps(i) = 0
                    Else
                        ps(i) = dblAt(i) / (dblda(i) * 単位巾(i)) '鉄筋比
                    End If

                    If mdl構造体LB.Marume_Sw = 1 Then
                        ps(i) = Marume.funMarume(ps(i), 0.00001, 0) '鉄筋比
                    End If


                    ' Neutral-axis ratio from k = √(2np + (np)²) − np. Example: n = 15 and p =
                    ' 0.005 give np = 0.075, k ≈ 0.3195 and j ≈ 0.8935.
                    k(i) = Math.Sqrt(2 * n(i) * ps(i) + (n(i) * ps(i)) ^ 2) - n(i) * ps(i) '中立軸
                    If mdl構造体LB.Marume_Sw = 1 Then k(i) = Marume.funMarume(k(i), 0.00001, 0)
                    j(i) = 1 - k(i) / 3 '定数

                    If mdl構造体LB.Marume_Sw = 1 Then j(i) = Marume.funMarume(j(i), 0.00001, 0) '定数


                    ' Each stress guards its own denominator and gives 0 rather than dividing by
                    ' zero. The factors 1000·1000, 100 and 10 convert the moment and the cm-based
                    ' area and depth to N and mm.
                    If dblAt(i) * j(i) * dblda(i) = 0 Then
                        σs(i) = 0
                    Else
                        σs(i) = Math.Abs(Mo(i)) * 1000 * 1000 / (dblAt(i) * 100 * j(i) * dblda(i) * 10) '鉄筋応力度（N/mm2）
                    End If
                    If mdl構造体LB.Marume_Sw = 1 Then σs(i) = Marume.funMarume(σs(i), 0.1, 0)

                    ' Concrete stress is σc = 2M / (k·j·b·d²), with b and d converted from cm to
                    ' mm.
                    If k(i) * j(i) * 単位巾(i) * dblda(i) ^ 2 = 0 Then
                        σc(i) = 0
                    Else
                        σc(i) = Math.Abs(Mo(i)) * 1000 * 1000 / (k(i) * j(i) * 単位巾(i) * 10 * ((dblda(i)) * 10) ^ 2) * 2
                    End If
                    If mdl構造体LB.Marume_Sw = 1 Then σc(i) = Marume.funMarume(σc(i), 0.1, 0)

                    ' Shear stress uses the strip width; τ0 below uses the same form with the bar
                    ' perimeter z in place of the width.
                    If 単位巾(i) * j(i) * dblda(i) = 0 Then
                        τc(i) = 0
                    Else
                        τc(i) = Math.Abs(Qo(i)) * 1000 / (単位巾(i) * 10 * j(i) * dblda(i) * 10) 'せん断度（N/mm2）
                    End If
                    If mdl構造体LB.Marume_Sw = 1 Then τc(i) = Marume.funMarume(τc(i), 0.01, 0)

                    If z(i) * j(i) * dblda(i) = 0 Then
                        τ0(i) = 0
                    Else
                        τ0(i) = Math.Abs(Qo(i)) * 1000 / (z(i) * 10 * j(i) * dblda(i) * 10) 'τ0(N/mm2)

                    End If
                    If mdl構造体LB.Marume_Sw = 1 Then τ0(i) = Marume.funMarume(τ0(i), 0.01, 0)


                Next i

                ' Items without a 海 suffix return index 0 values. 合成非常時未補正 and 合成非常時 are stored
                ' only at index 1, so those two items read index 1.
                Select Case item
                    Case mdlTypedef.enm検討前壁.ekf標高 : buf = 標高
                    Case mdlTypedef.enm検討前壁.ekf長さ : buf = 長さ
                    Case mdlTypedef.enm検討前壁.ekf常時 : buf = 常時(0)
                    Case mdlTypedef.enm検討前壁.ekf地震時 : buf = 地震時(0)
                    Case mdlTypedef.enm検討前壁.ekf残留水圧 : buf = 残留水圧(0)
                    Case mdlTypedef.enm検討前壁.ekf合成常時未補正 : buf = 合成常時未補正(0)
                    Case mdlTypedef.enm検討前壁.ekf合成非常時未補正 : buf = 合成非常時未補正(1)
                    Case mdlTypedef.enm検討前壁.ekf合成常時 : buf = 合成常時(0)
                    Case mdlTypedef.enm検討前壁.ekf合成非常時 : buf = 合成非常時(1)
                    Case mdlTypedef.enm検討前壁.ekf荷重 : buf = 荷重(0)
                    Case mdlTypedef.enm検討前壁.ekfモーメント : buf = Mo(0)
                    Case mdlTypedef.enm検討前壁.ekfせん断力 : buf = Qo(0)
                    Case mdlTypedef.enm検討前壁.ekf単位巾 : buf = 単位巾(0)
                    Case mdlTypedef.enm検討前壁.ekf版厚 : buf = dblh(0)
                    Case mdlTypedef.enm検討前壁.ekfかぶり : buf = Ec(0)
                    Case mdlTypedef.enm検討前壁.ekf有効高 : buf = dblda(0)
                    Case mdlTypedef.enm検討前壁.ekf断面積 : buf = dblAt(0)
                    Case mdlTypedef.enm検討前壁.ekf鉄筋比 : buf = ps(0)
                    Case mdlTypedef.enm検討前壁.ekf中立軸比 : buf = k(0)
                    Case mdlTypedef.enm検討前壁.ekfj : buf = j(0)
                    Case mdlTypedef.enm検討前壁.ekfσs : buf = σs(0)
                    Case mdlTypedef.enm検討前壁.ekfσc : buf = σc(0)
                    Case mdlTypedef.enm検討前壁.ekfτc : buf = τc(0)
                    Case mdlTypedef.enm検討前壁.ekf周長 : buf = z(0)
                    Case mdlTypedef.enm検討前壁.ekfτ0 : buf = τ0(0)

                    Case mdlTypedef.enm検討前壁.ekf張出長 : buf = dbl張出長
                    Case mdlTypedef.enm検討前壁.ekf扶壁間隔 : buf = 検討前壁長

                    Case mdlTypedef.enm検討前壁.ekfモーメント海 : buf = Mo(1)
                    Case mdlTypedef.enm検討前壁.ekfせん断力海 : buf = Qo(1)
                    Case mdlTypedef.enm検討前壁.ekf単位巾海 : buf = 単位巾(1)
                    Case mdlTypedef.enm検討前壁.ekf版厚海 : buf = dblh(1)
                    Case mdlTypedef.enm検討前壁.ekfかぶり海 : buf = Ec(1)
                    Case mdlTypedef.enm検討前壁.ekf有効高海 : buf = dblda(1)
                    Case mdlTypedef.enm検討前壁.ekf断面積海 : buf = dblAt(1)
                    Case mdlTypedef.enm検討前壁.ekf鉄筋比海 : buf = ps(1)
                    Case mdlTypedef.enm検討前壁.ekf中立軸比海 : buf = k(1)
                    Case mdlTypedef.enm検討前壁.ekfj海 : buf = j(1)
                    Case mdlTypedef.enm検討前壁.ekfσs海 : buf = σs(1)
                    Case mdlTypedef.enm検討前壁.ekfσc海 : buf = σc(1)
                    Case mdlTypedef.enm検討前壁.ekfτc海 : buf = τc(1)
                    Case mdlTypedef.enm検討前壁.ekf周長海 : buf = z(1)
                    Case mdlTypedef.enm検討前壁.ekfτ0海 : buf = τ0(1)
                    Case mdlTypedef.enm検討前壁.ekf動水圧y : buf = 動水圧y
                    Case mdlTypedef.enm検討前壁.ekf動水圧強度 : buf = 動水圧強度

                    ' An unknown item reaches this message, which reuses the wording of the
                    ' position-number error.
                    Case Else : MsgBox("検討前壁番号が異常です(comp検討前壁)", MsgBoxStyle.OkOnly, "Property comp検討前壁() Error") : Stop
                End Select

                Return buf
            End Get
        End Property

    End Structure

End Module
