' Copies the input controls of the main form into the shared LB structure, so that later code
' reads one set of design conditions. GetValue goes through the pages in order: radio groups
' become integer indices, check boxes become flags, and text boxes become numbers through Val and
' funMarume. Several text fields store 1E-10 instead when their text is not numeric. Grid contents
' come in through the Get_Grid_ helpers, and the bar arrangement through Get_配筋情報 at the very end.
' The front-wall and buttress position boxes are packed and rewritten on screen, so a call also
' changes what the form shows. A runtime error goes to ErrMsgBox and ends the call, leaving LB
' partly updated.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub GetValue()
        '----------------------------------------------------------------------
        '   機能：各コントロールの値をLB構造体にセットする
        '   引数：
        '   戻値：
        '----------------------------------------------------------------------
        Dim smbVal As TextBox()
        ' smbRadio is reused for every radio group below; ReDim smbRadio(3) gives slots 0 to 3,
        ' and 形状種類 is the only group that fills all four.
        Dim smbRadio As RadioButton()
        Dim intFlg As Integer
        Dim intI As Integer

        ' smbVal holds the text boxes of one position group at a time; ReDim smbVal(4) gives slots
        ' 0 to 4, and the position groups below fill slots 0 to 3 at most.
        ReDim smbVal(4)
        ReDim smbRadio(3)
        ' From here a runtime error, such as CInt on non-numeric combo text further down, jumps to
        ' GetValue_Err. Fields assigned before the error keep their new values and later ones keep
        ' whatever LB held before.
        On Error GoTo GetValue_Err

        '-------------------------------------------------------
        '   Form1より
        '-------------------------------------------------------
        '   業務名称
        LB.業務名称 = Txt業務名称.Text
        ' Each radio group is read by a loop that stores the index of a checked button. With no
        ' Exit For, the highest checked index would win, and if no button is checked the LB field
        ' keeps its previous value. Every radio loop below follows this pattern.
        smbRadio(0) = Me.Radio許容応力度法
        smbRadio(1) = Me.Radio限界状態設計法
        For intI = 0 To 1
            If smbRadio(intI).Checked = True Then
                LB.設計手法 = intI
            End If
        Next intI
        ' This check box is stored as 1 or 0, while 残留水圧考慮, 揚圧力考慮 and the 土圧 layer flags take the
        ' Checked Boolean directly.
        If CheckK2007Sw.Checked = True Then
            LB.K2007Sw = 1
        Else
            LB.K2007Sw = 0
        End If
        '   以下のパターンのⅠ．
        smbRadio(0) = Me.Radio常時のみ
        ' The stored 検討パターン code is the position a button gets in smbRadio, so reordering these
        ' assignments changes the codes that other code reads.
        smbRadio(1) = Me.Radio常時地震時
        smbRadio(2) = Me.Radio常時引き波時
        For intI = 0 To 2
            If smbRadio(intI).Checked = True Then
                LB.検討パターン = intI
            End If
        Next intI
        '     Ⅱ．常　時
        LB.残留水圧考慮 = Me.Chk残留水圧考慮.Checked

        '     Ⅲ．地震時
        LB.揚圧力考慮 = Me.Chk負の揚圧考慮.Checked
        smbRadio(0) = Me.RadioDsSw0
        smbRadio(1) = Me.RadioDsSw1
        For intI = 0 To 1
            If smbRadio(intI).Checked = True Then
                LB.DsSw = intI
            End If
        Next intI
        '   ページ３　設計条件(2)
        '   形状寸法と上載荷重
        '     形状標高
        If IsNumeric(Me.Txt天端高.Text) = False Then
            ' An empty or non-numeric elevation box stores 1E-10, which differs from the 0 a typed
            ' zero would give. Numeric text goes through Val, and funMarume with second argument
            ' 0.001.
            LB.mvar形状標高(0) = CDbl(10 ^ -10)
        Else
            LB.mvar形状標高(0) = funMarume(Val(Me.Txt天端高.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(Me.Txtブロック据付高.Text) = False Then
            LB.mvar形状標高(1) = CDbl(10 ^ -10)
        Else
            LB.mvar形状標高(1) = funMarume(Val(Me.Txtブロック据付高.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(Me.Txt盛土高.Text) = False Then
            LB.mvar形状標高(2) = CDbl(10 ^ -10)
        Else
            LB.mvar形状標高(2) = funMarume(Val(Me.Txt盛土高.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(Me.Txt裏込土境界線1.Text) = False Then
            LB.mvar形状標高(3) = CDbl(10 ^ -10)
        Else
            LB.mvar形状標高(3) = funMarume(Val(Me.Txt裏込土境界線1.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(Me.Txt裏込土境界線2.Text) = False Then
            LB.mvar形状標高(4) = CDbl(10 ^ -10)
        Else
            LB.mvar形状標高(4) = funMarume(Val(Me.Txt裏込土境界線2.Text), CDbl(0.001), 0)
        End If
        '   土圧荷重の数
        '****************************************************
        LB.土圧B層 = Me.Chk土圧B層考慮.Checked
        LB.土圧C層 = Me.Chk土圧C層考慮.Checked
        '****************************************************
        '   潮位
        If IsNumeric(Me.TxtHWL.Text) = False Then
            ' Tide levels follow the same rule as the elevations: non-numeric text gives 1E-10 and
            ' numeric text goes through funMarume with 0.001.
            LB.潮位(0) = CDbl(10 ^ -10)
        Else
            LB.潮位(0) = funMarume(Val(Me.TxtHWL.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(Me.TxtLWL.Text) = False Then
            LB.潮位(1) = CDbl(10 ^ -10)
        Else
            LB.潮位(1) = funMarume(Val(Me.TxtLWL.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(Me.TxtRWL.Text) = False Then
            LB.潮位(2) = CDbl(10 ^ -10)
        Else
            LB.潮位(2) = funMarume(Val(Me.TxtRWL.Text), CDbl(0.001), 0)
        End If
        '----------------------------------------------------------------------------------------------
        smbRadio(0) = Me.Radio四捨五入
        ' 丸めSw is the index of the checked rounding button, 0 or 1, read with the same
        ' last-checked-wins loop.
        smbRadio(1) = Me.Radio五捨五入
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.丸めSw = intI
            End If
        Next intI
        'コンクリート
        LB.許容応力度(0) = funMarume(Val(txtZck.Text), CDbl(0.1), 0)
        ' The allowable stress slots are filled out of index order (slot 7 before 2). Each
        ' assignment stands alone, so only the slot number ties a box to its meaning. These fields
        ' have no IsNumeric guard, so an empty box passes Val's 0 and text like "24N" passes 24.
        LB.許容応力度(1) = funMarume(Val(txtZca.Text), CDbl(0.1), 0)
        LB.許容応力度(7) = funMarume(Val(txtTaFuheki.Text), CDbl(0.01), 0)
        LB.許容応力度(2) = funMarume(Val(txtTaEtc.Text), CDbl(0.01), 0)
        LB.許容応力度(3) = funMarume(Val(txtToa.Text), CDbl(0.01), 0)
        '鉄筋
        LB.鉄筋Type(0) = txt鉄筋Type1.Text
        LB.許容応力度(4) = funMarume(Val(txt鉄筋Type1Zsa.Text), CDbl(0.1), 0)
        LB.鉄筋Type(1) = txt鉄筋Type2.Text
        LB.許容応力度(5) = funMarume(Val(txt鉄筋Type2Zsa.Text), CDbl(0.1), 0)
        LB.許容応力度(6) = funMarume(Val(txt鉄筋Type2Ta.Text), CDbl(0.1), 0)
        'マニュアル上は0.1=入力単位だが寸法単位に変更
        LB.Fck = funMarume(Val(txtfdck.Text), CDbl(0.1), 0)
        LB.Ec = funMarume(Val(txtEc.Text), CDbl(0.1), 0)
        LB.STnm(0) = txtSTnm0.Text
        LB.Fyk1 = funMarume(Val(txtFyk0.Text), CDbl(0.1), 0)
        LB.Es = funMarume(Val(txtEs.Text), CDbl(0.1), 0)
        LB.STnm(1) = txtSTnm1.Text
        LB.Fyk2 = funMarume(Val(txtFyk1.Text), CDbl(0.1), 0)
        smbRadio(0) = Me.RadioButton吊筋降伏強度Sw0
        smbRadio(1) = Me.RadioButton吊筋降伏強度Sw1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.吊筋降伏強度Sw = intI
            End If
        Next intI
        '鉄筋コンクリート
        LB.単重(1) = funMarume(Val(txtr鉄筋コンクリ.Text), CDbl(0.01), 0)
        '無筋
        LB.単重(0) = funMarume(Val(txtr無筋コンクリ.Text), CDbl(0.01), 0)
        '海水
        LB.単重(2) = funMarume(Val(txtr海水.Text), CDbl(0.01), 0)
        '裏込土湿潤の単位体積重量
        LB.単重(3) = funMarume(Val(Txtr裏込土湿潤A.Text), CDbl(0.01), 0)
        ' Backfill unit weights use index 3 + 3 × layer + state, with layers A, B, C as 0, 1, 2
        ' and states wet, submerged, saturated as 0, 1, 2. For example, layer B saturated is 3 + 3
        ' + 2 = 8, which is Txtr裏込土飽和B below.
        LB.単重(6) = funMarume(Val(Txtr裏込土湿潤B.Text), CDbl(0.01), 0)
        LB.単重(9) = funMarume(Val(Txtr裏込土湿潤C.Text), CDbl(0.01), 0)
        '裏込土水中の単位体積重量
        LB.単重(4) = funMarume(Val(Txtr裏込土水中A.Text), CDbl(0.01), 0)
        LB.単重(7) = funMarume(Val(Txtr裏込土水中B.Text), CDbl(0.01), 0)
        LB.単重(10) = funMarume(Val(Txtr裏込土水中C.Text), CDbl(0.01), 0)
        '裏込土飽和の単位体積重量
        LB.単重(5) = funMarume(Val(Txtr裏込土飽和A.Text), CDbl(0.01), 0)
        LB.単重(8) = funMarume(Val(Txtr裏込土飽和B.Text), CDbl(0.01), 0)
        LB.単重(11) = funMarume(Val(Txtr裏込土飽和C.Text), CDbl(0.01), 0)
        '   荷重
        '     上載荷重
        LB.上載荷重(LEnum.enm荷重.ekj常時) = funMarume(Val(txt上載荷重常時.Text), CDbl(0.001), 0)
        ' The surcharge array is indexed by LEnum.enm荷重 members, so its slots follow that enum's
        ' values rather than literal numbers.
        LB.上載荷重(LEnum.enm荷重.ekj地震時) = funMarume(Val(txt上載荷重地震時.Text), CDbl(0.001), 0)
        LB.上載荷重(LEnum.enm荷重.ekj引波時) = funMarume(Val(txt上載荷重引き波時.Text), CDbl(0.001), 0)
        '     けん引力作用力
        If IsNumeric(txtけん引力作用力.Text) = False Then
            ' Traction force and position are guarded like the elevations, giving 1E-10 for
            ' non-numeric text, unlike the unguarded surcharge values above.
            LB.けん引力 = CDbl(10 ^ -10)
        Else
            LB.けん引力 = funMarume(Val(txtけん引力作用力.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(txtけん引力作用位置.Text) = False Then
            LB.けん引位置 = CDbl(10 ^ -10)
        Else
            LB.けん引位置 = funMarume(Val(txtけん引力作用位置.Text), CDbl(0.001), 0)
        End If
        '   配筋
        '     間隔・有効幅
        LB.かぶり(10) = funMarume(Val(txt扶壁中心間隔.Text), CDbl(0.01), 0)
        ' The かぶり array also holds buttress spacing and effective width in slots 10 and 11, after
        ' the cover values in slots 0 to 9. Wlim uses the finer argument 0.0001.
        LB.かぶり(11) = funMarume(Val(txt扶壁有効幅.Text), CDbl(0.1), 0)
        LB.Wlim(0) = funMarume(Val(txtWlim0.Text), CDbl(0.0001), 0)
        LB.Wlim(1) = funMarume(Val(txtWlim1.Text), CDbl(0.0001), 0)
        '     かぶり
        LB.かぶり(0) = funMarume(Val(txtかぶり前壁外.Text), CDbl(0.1), 0)
        LB.かぶり(1) = funMarume(Val(txtかぶり前壁内.Text), CDbl(0.1), 0)
        LB.かぶり(2) = funMarume(Val(txtかぶり底版上.Text), CDbl(0.1), 0)
        LB.かぶり(3) = funMarume(Val(txtかぶり底版下.Text), CDbl(0.1), 0)
        LB.かぶり(4) = funMarume(Val(txtかぶりフーチング上.Text), CDbl(0.1), 0)
        LB.かぶり(5) = funMarume(Val(txtかぶりフーチング下.Text), CDbl(0.1), 0)
        LB.かぶり(8) = funMarume(Val(txtかぶり扶壁純.Text), CDbl(0.1), 0)
        LB.かぶり(6) = funMarume(Val(txtかぶり扶壁有1.Text), CDbl(0.1), 0)
        LB.かぶり(7) = funMarume(Val(txtかぶり扶壁有2.Text), CDbl(0.1), 0)
        LB.かぶり(9) = funMarume(Val(txtかぶり扶壁有3.Text), CDbl(0.1), 0)
        '     有効かぶり
        If (Radio有効かぶりSw0.Checked = True) Then
            ' 有効かぶりSw is 0 only when Radio有効かぶりSw0 is checked; any other state, including neither
            ' button checked, stores 1.
            LB.有効かぶりSw = 0
        Else
            LB.有効かぶりSw = 1
        End If
        LB.有効かぶり(0) = funMarume(Val(txt有効かぶり前壁外.Text), CDbl(0.1), 0)
        LB.有効かぶり(1) = funMarume(Val(txt有効かぶり前壁内.Text), CDbl(0.1), 0)
        LB.有効かぶり(2) = funMarume(Val(txt有効かぶり底版上.Text), CDbl(0.1), 0)
        LB.有効かぶり(3) = funMarume(Val(txt有効かぶり底版下.Text), CDbl(0.1), 0)
        LB.有効かぶり(4) = funMarume(Val(txt有効かぶりフーチング上.Text), CDbl(0.1), 0)
        LB.有効かぶり(5) = funMarume(Val(txt有効かぶりフーチング下.Text), CDbl(0.1), 0)
        '   安全割り増し係数(重複入力可データ)
        'コンクリート 斜75
        LB.GmC(0, 0) = funMarume(Val(txtGmC断面常時.Text), CDbl(0.01), 0)
        ' The factor arrays are two-dimensional: (0,0) and (0,1) come from the 断面常時 and 断面地震
        ' boxes, (1,0) from 使用性, and some arrays also get (3,0) from a 断面常時2 box. GetValue never
        ' writes the cells not listed here.
        LB.GmC(0, 1) = funMarume(Val(txtGmC断面地震.Text), CDbl(0.01), 0)
        LB.GmC(1, 0) = funMarume(Val(txtGmC使用性.Text), CDbl(0.01), 0)
        '鉄筋
        LB.GmS(0, 0) = funMarume(Val(txtGmS断面常時.Text), CDbl(0.01), 0)
        LB.GmS(0, 1) = funMarume(Val(txtGmS断面地震.Text), CDbl(0.01), 0)
        LB.GmS(1, 0) = funMarume(Val(txtGmS使用性.Text), CDbl(0.01), 0)
        'せん断 和29.1
        LB.GfD(0, 0) = funMarume(Val(txtGfD断面常時.Text), CDbl(0.01), 0)
        LB.GfD(0, 1) = funMarume(Val(txtGfD断面地震.Text), CDbl(0.01), 0)
        LB.GfD(1, 0) = funMarume(Val(txtGfD使用性.Text), CDbl(0.01), 0)
        LB.GfS(0, 0) = funMarume(Val(txtGfS断面常時.Text), CDbl(0.01), 0)
        LB.GfS(0, 1) = funMarume(Val(txtGfS断面地震.Text), CDbl(0.01), 0)
        LB.GfS(1, 0) = funMarume(Val(txtGfS使用性.Text), CDbl(0.01), 0)
        LB.GfJ(0, 0) = funMarume(Val(txtGfJ断面常時.Text), CDbl(0.01), 0)
        LB.GfJ(0, 1) = funMarume(Val(txtGfJ断面地震.Text), CDbl(0.01), 0)
        LB.GfJ(1, 0) = funMarume(Val(txtGfJ使用性.Text), CDbl(0.01), 0)
        LB.GfJ(3, 0) = funMarume(Val(txtGfJ断面常時2.Text), CDbl(0.01), 0)
        LB.GfH(0, 0) = funMarume(Val(txtGfH断面常時.Text), CDbl(0.01), 0)
        LB.GfH(0, 1) = funMarume(Val(txtGfH断面地震.Text), CDbl(0.01), 0)
        LB.GfH(1, 0) = funMarume(Val(txtGfH使用性.Text), CDbl(0.01), 0)
        LB.GfH(3, 0) = funMarume(Val(txtGfH断面常時2.Text), CDbl(0.01), 0)
        LB.GfW(0, 0) = funMarume(Val(txtGfW断面常時.Text), CDbl(0.01), 0)
        LB.GfW(0, 1) = funMarume(Val(txtGfW断面地震.Text), CDbl(0.01), 0)
        LB.GfW(1, 0) = funMarume(Val(txtGfW使用性.Text), CDbl(0.01), 0)
        LB.GfW(3, 0) = funMarume(Val(txtGfW断面常時2.Text), CDbl(0.01), 0)
        LB.GfK(0, 0) = funMarume(Val(txtGfK断面常時.Text), CDbl(0.01), 0)
        LB.GfK(1, 0) = funMarume(Val(txtGfK使用性.Text), CDbl(0.01), 0)
        ' GfK gets no 地震 cell and GfDs gets no (0,0) cell, so those cells keep whatever values
        ' they already had.
        LB.GfDs(0, 1) = funMarume(Val(txtGfDs断面地震.Text), CDbl(0.01), 0)
        LB.GfDs(1, 0) = funMarume(Val(txtGfDs使用性.Text), CDbl(0.01), 0)
        'ねじり
        LB.GfF(0, 0) = funMarume(Val(txtGfF断面常時.Text), CDbl(0.01), 0)
        LB.GfF(0, 1) = funMarume(Val(txtGfF断面地震.Text), CDbl(0.01), 0)
        LB.GfF(1, 0) = funMarume(Val(txtGfF使用性.Text), CDbl(0.01), 0)
        LB.GfF(3, 0) = funMarume(Val(txtGfF断面常時2.Text), CDbl(0.01), 0)
        '腹部のせん断
        LB.GfDv(0, 0) = funMarume(Val(txtGfDv断面常時.Text), CDbl(0.01), 0)
        LB.GfDv(0, 1) = funMarume(Val(txtGfDv断面地震.Text), CDbl(0.01), 0)
        LB.GfDv(1, 0) = funMarume(Val(txtGfDv使用性.Text), CDbl(0.01), 0)
        LB.GfDv(3, 0) = funMarume(Val(txtGfDv断面常時2.Text), CDbl(0.01), 0)
        '腹部のねじり
        LB.GfDf(0, 0) = funMarume(Val(txtGfDf断面常時.Text), CDbl(0.01), 0)
        LB.GfDf(0, 1) = funMarume(Val(txtGfDf断面地震.Text), CDbl(0.01), 0)
        LB.GfDf(1, 0) = funMarume(Val(txtGfDf使用性.Text), CDbl(0.01), 0)
        LB.GfDf(3, 0) = funMarume(Val(txtGfDf断面常時2.Text), CDbl(0.01), 0)
        'はり
        LB.GiA(0, 0) = funMarume(Val(txtGiA断面常時.Text), CDbl(0.01), 0)
        LB.GiA(0, 1) = funMarume(Val(txtGiA断面地震.Text), CDbl(0.01), 0)
        LB.GiA(1, 0) = funMarume(Val(txtGiA使用性.Text), CDbl(0.01), 0)
        '支圧
        LB.GbA(0, 0) = funMarume(Val(txtGbA断面常時.Text), CDbl(0.01), 0)
        LB.GbA(0, 1) = funMarume(Val(txtGbA断面地震.Text), CDbl(0.01), 0)
        LB.GbA(1, 0) = funMarume(Val(txtGbA使用性.Text), CDbl(0.01), 0)
        ' GbB is one-dimensional, with index 0 from the 断面常時 box and 1 from the 使用性 box, unlike
        ' the two-dimensional Gb arrays around it.
        LB.GbB(0) = funMarume(Val(txtGbB断面常時.Text), CDbl(0.01), 0)
        LB.GbB(1) = funMarume(Val(txtGbB使用性.Text), CDbl(0.01), 0)
        LB.GbC(0, 0) = funMarume(Val(txtGbC断面常時.Text), CDbl(0.01), 0)
        LB.GbC(0, 1) = funMarume(Val(txtGbC断面地震.Text), CDbl(0.01), 0)
        LB.GbC(1, 0) = funMarume(Val(txtGbC使用性.Text), CDbl(0.01), 0)
        LB.GbD(0, 0) = funMarume(Val(txtGbD断面常時.Text), CDbl(0.01), 0)
        LB.GbD(0, 1) = funMarume(Val(txtGbD断面地震.Text), CDbl(0.01), 0)
        LB.GbD(1, 0) = funMarume(Val(txtGbD使用性.Text), CDbl(0.01), 0)
        smbRadio(0) = RadioSwGb0
        smbRadio(1) = RadioSwGb1
        '     共通Flag
        For intI = 0 To 1
            ' The SwGb loop only covers slots 0 and 1, so the buttons left in slots 2 and 3 from
            ' an earlier group are ignored.
            If (smbRadio(intI).Checked = True) Then
                LB.SwGb = intI
            End If
        Next intI
        ' EFai values go to funMarume with 1E-5, the smallest second argument in this method.
        LB.EFai(0) = funMarume(Val(txtEFai0.Text), CDbl(10 ^ -5), 0)
        LB.EFai(1) = funMarume(Val(txtEFai1.Text), CDbl(10 ^ -5), 0)
        LB.EFai(2) = funMarume(Val(txtEFai2.Text), CDbl(10 ^ -5), 0)
        smbRadio(0) = RadioGnTei0
        smbRadio(1) = RadioGnTei1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.GnTei = intI
            End If
        Next intI
        'ページ５　設計条件(4)
        '   基本部門
        smbRadio(0) = RadioDeepBeamSw0
        smbRadio(1) = RadioDeepBeamSw1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.DeepBeamSw = intI
            End If
        Next intI
        '    形状種類
        smbRadio(0) = Radio形状種類0
        smbRadio(1) = Radio形状種類1
        smbRadio(2) = Radio形状種類2
        smbRadio(3) = Radio形状種類3
        ' This is the only group that uses all four smbRadio slots, so 形状種類 ranges from 0 to 3.
        For intI = 0 To 3
            If (smbRadio(intI).Checked = True) Then
                LB.形状種類 = intI
            End If
        Next intI
        '     扶壁数
        smbRadio(0) = Radio扶壁数0
        smbRadio(1) = Radio扶壁数1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.NFhk = intI
            End If
        Next intI
        '   寸法
        '     全高さ
        If IsNumeric(txt寸法全高さ.Text) = False Then
            ' Dimension boxes write 1E-10 as 1.0 * 10.0 ^ (-10.0), the same value as the CDbl(10 ^
            ' -10) form used above.
            LB.mvar寸法全高さ = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法全高さ = funMarume(Val(txt寸法全高さ.Text), CDbl(0.001), 0)
        End If
        '     全巾
        If IsNumeric(txt寸法全幅.Text) = False Then
            LB.mvar寸法全巾 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法全巾 = funMarume(Val(txt寸法全幅.Text), CDbl(0.001), 0)
        End If
        '     底版厚
        If IsNumeric(txt寸法底版厚.Text) = False Then
            LB.mvar寸法底版厚 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法底版厚 = funMarume(Val(txt寸法底版厚.Text), CDbl(0.001), 0)
        End If
        '     扶壁厚
        If IsNumeric(txt寸法扶壁厚.Text) = False Then
            LB.mvar寸法扶壁厚 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法扶壁厚 = funMarume(Val(txt寸法扶壁厚.Text), CDbl(0.001), 0)
        End If
        '     底版奥行
        If IsNumeric(txt寸法底版奥行.Text) = False Then
            LB.mvar寸法底版奥行 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法底版奥行 = funMarume(Val(txt寸法底版奥行.Text), CDbl(0.001), 0)
        End If
        '     前壁厚
        If IsNumeric(txt寸法前壁厚.Text) = False Then
            LB.mvar寸法前壁厚 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法前壁厚 = funMarume(Val(txt寸法前壁厚.Text), CDbl(0.001), 0)
        End If
        '     ハンチ厚
        If IsNumeric(txt寸法ハンチ厚.Text) = False Then
            LB.mvar寸法ハンチ厚 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法ハンチ厚 = funMarume(Val(txt寸法ハンチ厚.Text), CDbl(0.001), 0)
        End If
        '     扶壁頂長
        If IsNumeric(txt寸法扶壁頂長.Text) = False Then
            LB.mvar寸法扶壁頂長 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法扶壁頂長 = funMarume(Val(txt寸法扶壁頂長.Text), CDbl(0.001), 0)
        End If
        '     扶壁背高
        If IsNumeric(txt寸法扶壁背高.Text) = False Then
            LB.mvar寸法扶壁背高 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法扶壁背高 = funMarume(Val(txt寸法扶壁背高.Text), CDbl(0.001), 0)
        End If
        '     フーチング長
        LB.mvar寸法フーチング長 = funMarume(Val(txt寸法フーチング長.Text), CDbl(0.001), 0)
        ' The three footing dimensions are unguarded, so an empty box gives Val's 0 here, not
        ' 1E-10.
        LB.mvar寸法フーチング厚 = funMarume(Val(txt寸法フーチング厚.Text), CDbl(0.001), 0)
        LB.mvar寸法フーチングハンチ = funMarume(Val(txt寸法フーチングハンチ.Text), CDbl(0.001), 0)

        If IsNumeric(txtFhkL.Text) = False Then
            LB.mvarFhkL = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvarFhkL = funMarume(Val(txtFhkL.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(txtFhkA.Text) = False Then
            LB.mvarFhkA = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvarFhkA = funMarume(Val(txtFhkA.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(txt寸法前壁水平距離.Text) = False Then
            LB.mvar寸法前壁水平距離 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法前壁水平距離 = funMarume(Val(txt寸法前壁水平距離.Text), CDbl(0.001), 0)
        End If
        If IsNumeric(txt寸法前壁鉛直部高.Text) = False Then
            LB.mvar寸法前壁鉛直部高 = 1.0 * 10.0 ^ (-10.0)
        Else
            LB.mvar寸法前壁鉛直部高 = funMarume(Val(txt寸法前壁鉛直部高.Text), CDbl(0.001), 0)
        End If
        'ページ６　設計条件(5)
        '   土圧荷重の数
        LB.土圧荷重変化点数(0) = CInt(ComboKajuN0.Text)
        ' CInt raises an error on empty or non-numeric combo text, which sends control to the
        ' handler before any earth-pressure grid is read. Decimal text is rounded, with halves
        ' going to the even integer.
        LB.土圧荷重変化点数(1) = CInt(ComboKajuN1.Text)
        LB.土圧荷重変化点数(2) = CInt(ComboKajuN2.Text)
        ' A change-point count n of 3 to 5 gives 2 × (n − 1) load values, for example 4 gives 6. A
        ' count of 2, and any other count such as 0 or 6, gives 2.
        For intI = 0 To 2
            If LB.土圧荷重変化点数(intI) = 2 Then
                LB.荷重土圧数(intI) = 2
            ElseIf LB.土圧荷重変化点数(intI) = 3 Then
                LB.荷重土圧数(intI) = 4
            ElseIf LB.土圧荷重変化点数(intI) = 4 Then
                LB.荷重土圧数(intI) = 6
            ElseIf LB.土圧荷重変化点数(intI) = 5 Then
                LB.荷重土圧数(intI) = 8
            Else
                LB.荷重土圧数(intI) = 2
            End If
        Next intI
        '   土圧荷重
        '****************************************************
        Get_Grid_土圧(0, LB.土圧荷重変化点数(0), Me.AeC_GRID土圧0)
        ' Each earth-pressure grid read is passed the change-point count set just above, so the
        ' counts must be read before these calls.
        Get_Grid_土圧(1, LB.土圧荷重変化点数(1), Me.AeC_GRID土圧1)
        Get_Grid_土圧(2, LB.土圧荷重変化点数(2), Me.AeC_GRID土圧2)

        '****************************************************

        '****************************************************
        Get_Grid_残留水圧(0, Me.AeC_GRID残留水圧0)
        ' The residual water pressure and ground reaction grids are read per index 0, 1, 2, each
        ' index with its own grid control.
        Get_Grid_残留水圧(1, Me.AeC_GRID残留水圧1)
        Get_Grid_残留水圧(2, Me.AeC_GRID残留水圧2)
        '   引き波波圧
        Get_Grid_引き波波圧(Me.AeC_GRID引き波波圧)
        '   地盤反力
        '****************************************************
        Get_Grid_地盤反力(0, Me.AeC_GRID地盤反力0)
        Get_Grid_地盤反力(1, Me.AeC_GRID地盤反力1)
        Get_Grid_地盤反力(2, Me.AeC_GRID地盤反力2)
        '****************************************************

        '   揚圧力
        LB.mvar荷重揚圧力強度 = funMarume(Val(txt荷重揚圧力P.Text), CDbl(0.001), 0)
        ' Uplift, dynamic water pressure and front-wall values are unguarded, so empty boxes
        ' become 0.
        LB.mvar荷重揚圧力距離 = funMarume(Val(txt荷重揚圧力D.Text), CDbl(0.001), 0)
        '   動水圧
        LB.DsLv = funMarume(Val(txt荷重動水圧DL.Text), CDbl(0.001), 0)
        LB.DsHH = funMarume(Val(txt荷重動水圧H.Text), CDbl(0.001), 0)
        LB.DsKh = funMarume(Val(txt荷重動水圧K.Text), CDbl(0.001), 0)
        '   前壁摩擦力底版
        LB.底版前壁摩擦力常時 = funMarume(Val(txt荷重前壁摩擦力P0.Text), CDbl(0.001), 0)
        LB.底版前壁摩擦力地震 = funMarume(Val(txt荷重前壁摩擦力P1.Text), CDbl(0.001), 0)
        LB.底版背面土圧常時 = funMarume(Val(txt荷重背面土圧P0.Text), CDbl(0.001), 0)
        LB.底版背面土圧地震 = funMarume(Val(txt荷重背面土圧P1.Text), CDbl(0.001), 0)
        ''Page6
        '   設計計算書オプション
        smbRadio(0) = Radio設計基準仕様0
        smbRadio(1) = Radio設計基準仕様1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.設計基準仕様 = intI
            End If
        Next intI
        '   検討する前壁位置
        smbVal(0) = txt検討前壁Iti0
        smbVal(1) = txt検討前壁Iti1
        smbVal(2) = txt検討前壁Iti2
        smbVal(3) = txt検討前壁Iti3

        '配列を並び替える
        intFlg = 0
        ' intFlg becomes 1 as soon as any of the four boxes holds numeric text. If none does, the
        ' slots are still cleared below and the boxes are left as typed.
        For intI = 0 To 3
            If IsNumeric(smbVal(intI).Text) = True Then
                intFlg = 1
                Exit For
            End If
        Next intI

        ' All four slots are reset to Flg False and Iti 1E-10 before refilling, so no position
        ' from an earlier call survives.
        For intI = 0 To 3
            LB.mvar検討前壁(intI).Flg = False
            LB.mvar検討前壁(intI).Iti = 1.0 * 10.0 ^ (-10.0)
        Next intI

        If intFlg <> 0 Then
            Dim cntN As Integer     '配列に格納されたデータ数(検討する前壁位置の数)
            Dim typ As Integer

            cntN = 0
            ' Numeric boxes are packed to the front in screen order. With boxes "", "1.5", "",
            ' "3", slot 0 takes the 1.5 result, slot 1 the 3 result, and cntN ends at 2.
            For typ = 0 To 3
                If IsNumeric(smbVal(typ).Text) = True Then
                    LB.mvar検討前壁(cntN).Flg = True
                    LB.mvar検討前壁(cntN).Iti = funMarume(Val(smbVal(typ).Text), CDbl(0.001), 0)
                    cntN += 1
                End If
            Next typ

            ' The boxes are rewritten from the packed slots in the format 0.000, and the rest are
            ' blanked. In the example the form then shows "1.500", "3.000", "", "" (if funMarume
            ' leaves those values unchanged), and the gaps disappear.
            For typ = 0 To 3
                If LB.mvar検討前壁(typ).Flg = True Then
                    smbVal(typ).Text = Format$(LB.mvar検討前壁(typ).Iti, "0.000")
                Else
                    smbVal(typ).Text = ""
                End If
            Next typ
        End If

        '   検討する底版
        smbRadio(0) = Radio検討底版0
        smbRadio(1) = Radio検討底版1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.検討底版 = intI
            End If
        Next intI
        '   底版裏面圧縮鉄筋
        smbRadio(0) = RadioTeiSt0
        smbRadio(1) = RadioTeiSt1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.TeiSt = intI
            End If
        Next intI

        '   検討する扶壁位置
        smbVal(0) = txt検討扶壁Iti0
        smbVal(1) = txt検討扶壁Iti1
        intFlg = 0
        For intI = 0 To 1
            ' Buttress positions also need an absolute value above 0.0001, so "0" counts as empty
            ' here but would count as a front-wall position. And evaluates both sides, but Val on
            ' non-numeric text returns 0 rather than failing.
            If IsNumeric(smbVal(intI).Text) = True And Math.Abs(Val(smbVal(intI).Text)) > CDbl(0.0001) Then
                intFlg = 1
                Exit For
            End If
        Next intI
        '    初期化(チェックされていない)
        For intI = 0 To 1
            ' Both buttress slots are reset first, so a box cleared since the last call leaves no
            ' stale position behind.
            LB.mvar検討扶壁(intI).Flg = False
            LB.mvar検討扶壁(intI).Iti = 1.0 * 10.0 ^ (-10.0)
        Next intI

        If intFlg <> 0 Then
            Dim cntN As Integer     '配列に格納されたデータ数(検討する扶壁位置の数)
            Dim intN As Integer     '扶壁の数

            cntN = 0
            For intN = 0 To 1
                ' Qualifying boxes are packed into the first slots in screen order, as with the
                ' front-wall positions, using the same 0.0001 test.
                If (IsNumeric(smbVal(intN).Text) = True) And (CDbl(Math.Abs(Val(smbVal(intN).Text))) > CDbl(0.0001)) Then
                    LB.mvar検討扶壁(cntN).Flg = True
                    LB.mvar検討扶壁(cntN).Iti = funMarume(Val(smbVal(intN).Text), CDbl(0.001), 0)
                    cntN += 1
                End If
            Next intN

            ' For each flagged slot, the box is rewritten from LB.検討扶壁 in the format 0.000;
            ' unflagged boxes are blanked, so an entry of zero vanishes from the form.
            For intN = 0 To 1
                If (LB.mvar検討扶壁(intN).Flg = True) Then
                    smbVal(intN).Text = Format$(LB.検討扶壁(intN), "0.000")
                Else
                    smbVal(intN).Text = ""
                End If
            Next intN
        End If

        '   フーチングの照査方法
        smbRadio(0) = RadioFcgSsw0
        smbRadio(1) = RadioFcgSsw1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.FcgSsw = intI
            End If
        Next intI
        '   下部工踏み荷重
        smbRadio(0) = Radiofudsw0
        smbRadio(1) = Radiofudsw1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.fudsw = intI
            End If
        Next intI
        '   扶壁に斜め荷重
        smbRadio(0) = RadioFhkDsw0
        smbRadio(1) = RadioFhkDsw1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.FhkDsw = intI
            End If
        Next intI
        '   同一平面上にないものによる応力の付加
        smbRadio(0) = RadioFGaiSw0
        smbRadio(1) = RadioFGaiSw1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.FGaiSw = intI
            End If
        Next intI
        '   縦断方向の曲げ照査
        smbRadio(0) = RadioFhkBe0
        smbRadio(1) = RadioFhkBe1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.FhkBe = intI
            End If
        Next intI
        '   吊り筋本数
        smbRadio(0) = Radio3本
        ' 吊筋数 stores the button index 0, 1 or 2, not the bar count itself.
        smbRadio(1) = Radio4本
        smbRadio(2) = Radio6本
        For intI = 0 To 2
            If (smbRadio(intI).Checked = True) Then
                LB.吊筋数 = intI
            End If
        Next intI
        '   吊り筋施工状態
        smbRadio(0) = Radio吊筋状態0
        smbRadio(1) = Radio吊筋状態1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.吊筋状態 = intI
            End If
        Next intI
        '   圧縮側コンクリートの下面から吊り筋の中心まで距離
        LB.mvar吊筋k = funMarume(Val(txt吊筋k.Text), CDbl(0.01), 0)
        '   大梁の下フランジ幅
        LB.mvar吊筋t = CInt(funMarume(Val(txt吊筋t.Text), CDbl(1), 0))
        '   安全割り増し係数
        LB.mvar吊筋Gb = funMarume(Val(txt吊筋Gb.Text), CDbl(0.01), 0)
        '   コンクリートから吊り筋のひずみによる係数
        LB.mvar吊筋Alf = funMarume(Val(txt吊筋Alf.Text), CDbl(0.01), 0)
        '   吊り筋の伸び拘束比による間隔短縮係数の初期値
        LB.mvar吊筋γi = funMarume(Val(txt吊筋γi.Text), CDbl(0.01), 0)
        LB.mvar吊筋γf = funMarume(Val(txt吊筋γf.Text), CDbl(0.01), 0)
        '   吊り筋の多段カットの有無
        smbRadio(0) = Radio吊筋Gc0
        smbRadio(1) = Radio吊筋Gc1
        smbRadio(2) = Radio吊筋Gc2
        ' 吊筋Gc takes 0, 1 or 2 from a three-button group; mvar吊筋t above is cast with CInt, so any
        ' fractional funMarume result is rounded to an integer.
        For intI = 0 To 2
            If (smbRadio(intI).Checked = True) Then
                LB.mvar吊筋Gc = intI
            End If
        Next intI
        '   下面から底版上面までの距離
        LB.mvar吊筋h1 = funMarume(Val(txt吊筋h1.Text), CDbl(0.001), 0)
        '   下面からフーチング上面までの距離
        LB.mvar吊筋h2 = funMarume(Val(txt吊筋h2.Text), CDbl(0.001), 0)
        '   フーチング幅
        LB.mvar吊筋b = funMarume(Val(txt吊筋b.Text), CDbl(0.001), 0)
        '   提案吊筋長さの入力
        LB.mvar吊筋l = funMarume(Val(txt吊筋l.Text), CDbl(0.001), 0)
        '   設計基準(吊筋の最大最小間隔)
        smbRadio(0) = Radio吊筋Dptn0
        smbRadio(1) = Radio吊筋Dptn1
        For intI = 0 To 1
            If (smbRadio(intI).Checked = True) Then
                LB.mvar吊筋Dptn = intI
            End If
        Next intI

        '   配筋情報
        If OldGNo >= 0 Then
            ' The bar arrangement is read only when OldGNo is zero or above. It runs after all
            ' other LB fields are set, so it sees them already updated.
            Get_配筋情報(OldGNo)
        End If
' The normal path and the error path both leave through here. After an error, no assignment past
' the failing line runs.
GetValue_End:
        Exit Sub
GetValue_Err:
        ' ErrMsgBox is called inside the handler while Err still holds the trapped error, so it
        ' can report that error.
        ErrMsgBox()
        GoTo GetValue_End
    End Sub

    ' 実行時エラーの内容を表示する
    Private Sub ErrMsgBox()
        ' Reads the current Err object, so the number and description it shows are meaningful only
        ' while an error is active, as in GetValue's handler.
        MsgBox("エラー番号 " & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
    End Sub


End Class
