Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copies the stored project data in LB into the form's controls. A field that still holds
    ''' exactly 1.0E-10 is shown as a blank box. Zero and every other value are shown as numbers.
    ''' </summary>
    Public Sub SetValue()
        ' Holds the position text boxes used by the two loops near the end: first the four
        ' front-wall boxes, then the two 扶壁 boxes.
        Dim multiIti(4) As System.Windows.Forms.TextBox
        ' Declared with an upper bound of 3, so the array has four slots (0 to 3). Each option
        ' group below reuses it. A stored switch value indexes the array directly, so a value
        ' below 0 or above 3 throws IndexOutOfRangeException.
        Dim radio1(3) As RadioButton

        ' This is set before the With block, so it names LB directly.
        Txt業務名称.Text = LB.業務名称


        ' The slots must be loaded before the index line that follows. Each group below reassigns
        ' only the slots it uses, and the other slots keep whatever an earlier group put there.
        radio1(0) = Radio許容応力度法
        radio1(1) = Radio限界状態設計法
        ' Only slots 0 and 1 hold buttons here, and slots 2 and 3 are still Nothing, so a 設計手法 of
        ' 2 or 3 raises NullReferenceException. In WinForms, checking one radio button clears the
        ' other auto-check buttons in its container, so only the chosen button is set.
        radio1(LB.設計手法).Checked = True

        ' Inside this block, every name that starts with a dot is read from LB.
        With LB
            '地震時割増有り無し
            If (.K2007Sw = 0) Then
                ' Any nonzero K2007Sw, such as 1 or -1, checks the box; only 0 leaves it clear.
                CheckK2007Sw.Checked = False
            Else
                CheckK2007Sw.Checked = True
            End If

            ' This group fills slots 0 to 2. 検討パターン may be 0, 1 or 2.
            radio1(0) = Radio常時のみ
            radio1(1) = Radio常時地震時
            radio1(2) = Radio常時引き波時

            ' Slot 3 is still Nothing at this point, so a 検討パターン of 3 fails with
            ' NullReferenceException.
            radio1(.検討パターン).Checked = True

            ' The stored value goes straight into Checked. If the field is numeric rather than
            ' Boolean, Option Strict Off converts it implicitly, and any nonzero value checks the
            ' box.
            Chk残留水圧考慮.Checked = .残留水圧考慮
            Chk負の揚圧考慮.Checked = .揚圧力考慮
            radio1(0) = RadioDsSw0
            radio1(1) = RadioDsSw1
            ' Slot 2 still holds Radio常時引き波時 from the load-case group. DsSw must therefore be 0 or
            ' 1; a value of 2 would check a button in the other group.
            radio1(.DsSw).Checked = True

            '高さ・奥行き等
            '高さ（天端高）
            If .mvar形状標高(0) = 1.0E-10 Then
                ' The marker test is an exact Double comparison. A value only near the marker,
                ' such as 2.0E-10, takes the Else branch, rounds to zero and so uses the third
                ' format section, giving "0.000   ".
                Txt天端高.Text = ""
            Else
                ' The format pads to eight characters and left-aligns, and a positive value gets a
                ' plus sign. For example, 3.5 becomes "+3.500  ", -1.2 becomes "-1.200  " and 0
                ' becomes "0.000   ". Elevations and tide levels use this signed format; plain
                ' dimensions use "0.000".
                Txt天端高.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .mvar形状標高(0))
            End If

            'ブロック据付高
            If .mvar形状標高(1) = 1.0E-10 Then
                Txtブロック据付高.Text = ""
            Else
                ' Index 1 of mvar形状標高 gets the same marker test and signed format as index 0.
                Txtブロック据付高.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .mvar形状標高(1))
            End If
            '盛土高
            If .mvar形状標高(2) = 1.0E-10 Then
                ' Index 2 here and indexes 3 and 4 below are all read, so mvar形状標高 needs at least
                ' five elements.
                Txt盛土高.Text = ""
            Else
                Txt盛土高.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .mvar形状標高(2))
            End If

            '裏込土境界線１
            If .mvar形状標高(3) = 1.0E-10 Then
                Txt裏込土境界線1.Text = ""
            Else
                Txt裏込土境界線1.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .mvar形状標高(3))
            End If

            '裏込土境界線２
            If .mvar形状標高(4) = 1.0E-10 Then
                Txt裏込土境界線2.Text = ""
            Else
                Txt裏込土境界線2.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .mvar形状標高(4))
            End If

            ' These flags do not affect the display: the B and C layer unit weights further down
            ' are shown whatever the flags hold.
            Chk土圧B層考慮.Checked = .土圧B層
            Chk土圧C層考慮.Checked = .土圧C層

            '潮位（HWL）
            If .潮位(0) = 1.0E-10 Then
                ' Tide levels use indexes 0 to 2 of 潮位 in HWL, LWL, RWL order, with the same blank
                ' marker and signed format as the elevations.
                TxtHWL.Text = ""
            Else
                TxtHWL.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .潮位(0))
            End If

            '潮位（LWL）
            If .潮位(1) = 1.0E-10 Then
                TxtLWL.Text = ""
            Else
                TxtLWL.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .潮位(1))
            End If

            '潮位（RWL）
            If .潮位(2) = 1.0E-10 Then
                TxtRWL.Text = ""
            Else
                TxtRWL.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .潮位(2))
            End If

            radio1(0) = Radio四捨五入
            radio1(1) = Radio五捨五入
            ' Slot 2 still holds a button from an earlier group, so 丸めSw must be 0 or 1.
            radio1(.丸めSw).Checked = True

            ' 許容応力度
            'コンクリート
            txtZck.Text = Format(.許容応力度(0), "0.0")

            'コンクリート(2)(S32)圧縮応力度
            txtZca.Text = Format(.許容応力度(1), "0.0")

            'せん断(1)(S32)コンクリート負担分・腹部
            txtTaFuheki.Text = Format(.許容応力度(7), "0.00")
            'せん断(2)(S32)コンクリート負担分・腹部以外
            txtTaEtc.Text = Format(.許容応力度(2), "0.00")
            'せん断(3)全てのコンクリート
            txtToa.Text = Format(.許容応力度(3), "0.00")

            'SD295Aの鉄筋種類名と許容応力度
            txt鉄筋Type1.Text = .鉄筋Type(0)
            ' 許容応力度 is not read in box order. The concrete boxes use 0, 1, 7, 2 and 3, this box
            ' uses 4, and the second bar type uses 5 and 6. The array index does not follow the
            ' on-screen order.
            txt鉄筋Type1Zsa.Text = Format(.許容応力度(4), "0.0")

            '集中荷重の鉄筋種類名と許容応力度
            txt鉄筋Type2.Text = .鉄筋Type(1)
            ' The second bar type shows two stresses: index 5 in the Zsa box and index 6 in the Ta
            ' box, both to one decimal.
            txt鉄筋Type2Zsa.Text = Format(.許容応力度(5), "0.0")
            txt鉄筋Type2Ta.Text = Format(.許容応力度(6), "0.0")

            '材料強度
            '基本
            txtfdck.Text = Format(.Fck, "0.0")
            ' Strengths and moduli use one decimal, so an Ec of 28000 shows as "28000.0".
            txtEc.Text = Format(.Ec, "0.0")

            'SD295A（SD295を含む）
            txtSTnm0.Text = .STnm(0)
            ' Box suffixes start at 0 while the strength fields start at 1: txtFyk0 shows Fyk1,
            ' and txtFyk1 below shows Fyk2.
            txtFyk0.Text = Format(.Fyk1, "0.0")
            txtEs.Text = Format(.Es, "0.0")

            '集中荷重の鉄筋種類名と強度
            txtSTnm1.Text = .STnm(1)
            txtFyk1.Text = Format(.Fyk2, "0.0")

            '吊筋　降伏強度
            '0:基本は400N/平方ミリメートル以下
            '1:降伏強度を使用する

            radio1(0) = RadioButton吊筋降伏強度Sw0
            radio1(1) = RadioButton吊筋降伏強度Sw1
            ' 吊筋降伏強度Sw must be 0 or 1; slot 2 still holds Radio常時引き波時 and slot 3 is Nothing.
            radio1(.吊筋降伏強度Sw).Checked = True

            '単重
            txtr鉄筋コンクリ.Text = Format(.単重(1), "0.00")
            ' The first entries of 単重 are not in box order: reinforced concrete is index 1, plain
            ' concrete index 0 and sea water index 2.
            txtr無筋コンクリ.Text = Format(.単重(0), "0.00")

            txtr海水.Text = Format(.単重(2), "0.00")

            ' Backfill weights use three slots per layer starting at index 3: layer A takes 3 to
            ' 5, B takes 6 to 8 and C takes 9 to 11, each ordered wet, submerged, saturated. For
            ' example, C submerged is 3 + 3*2 + 1 = 10, the index read for Txtr裏込土水中C.
            Txtr裏込土湿潤A.Text = Format(.単重(3), "0.00")
            Txtr裏込土湿潤B.Text = Format(.単重(6), "0.00")
            Txtr裏込土湿潤C.Text = Format(.単重(9), "0.00")

            Txtr裏込土水中A.Text = Format(.単重(4), "0.00")
            Txtr裏込土水中B.Text = Format(.単重(7), "0.00")
            Txtr裏込土水中C.Text = Format(.単重(10), "0.00")

            Txtr裏込土飽和A.Text = Format(.単重(5), "0.00")
            Txtr裏込土飽和B.Text = Format(.単重(8), "0.00")
            Txtr裏込土飽和C.Text = Format(.単重(11), "0.00")

            '上載荷重
            txt上載荷重常時.Text = Format(.上載荷重(LEnum.enm荷重.ekj常時), "0.000")
            ' 上載荷重 is indexed by the enm荷重 members rather than by literal numbers, so the three
            ' boxes follow whatever values that enum gives its normal, seismic and ebb-wave
            ' members.
            txt上載荷重地震時.Text = Format(.上載荷重(LEnum.enm荷重.ekj地震時), "0.000")
            txt上載荷重引き波時.Text = Format(.上載荷重(LEnum.enm荷重.ekj引波時), "0.000")

            'けん引力
            If .けん引力 = 1.0E-10 Then
                ' Unlike most loads, the traction force can be blank. When it is set, it uses the
                ' unsigned "0.000" format, so 12 shows as "12.000".
                txtけん引力作用力.Text = ""
            Else
                txtけん引力作用力.Text = Format(.けん引力, "0.000")
            End If
            If .けん引位置 = 1.0E-10 Then
                txtけん引力作用位置.Text = ""
            Else
                ' The position is shown with a sign, but the force above it is not.
                txtけん引力作用位置.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", .けん引位置)
            End If

            'かぶり等
            txt扶壁中心間隔.Text = Format(.かぶり(10), "0.00")
            ' Entries 10 and 11 of かぶり hold the 扶壁 spacing and effective width, shown to two and
            ' one decimals. The cover boxes below use entries 0 to 9.
            txt扶壁有効幅.Text = Format(.かぶり(11), "0.0")

            ' Wlim keeps four decimals, so 0.2 shows as "0.2000".
            txtWlim0.Text = Format(.Wlim(0), "0.0000")
            txtWlim1.Text = Format(.Wlim(1), "0.0000")

            txtかぶり前壁外.Text = Format(.かぶり(0), "0.0")
            txtかぶり前壁内.Text = Format(.かぶり(1), "0.0")
            txtかぶり底版上.Text = Format(.かぶり(2), "0.0")
            txtかぶり底版下.Text = Format(.かぶり(3), "0.0")
            txtかぶりフーチング上.Text = Format(.かぶり(4), "0.0")
            txtかぶりフーチング下.Text = Format(.かぶり(5), "0.0")
            ' The 扶壁 covers are out of order: the clear-cover box reads index 8, and the three
            ' effective boxes read 6, 7 and 9.
            txtかぶり扶壁純.Text = Format(.かぶり(8), "0.0")
            txtかぶり扶壁有1.Text = Format(.かぶり(6), "0.0")
            txtかぶり扶壁有2.Text = Format(.かぶり(7), "0.0")
            txtかぶり扶壁有3.Text = Format(.かぶり(9), "0.0")

            radio1(0) = Radio有効かぶりSw0
            radio1(1) = Radio有効かぶりSw1
            ' 有効かぶりSw must be 0 or 1, because slots 2 and 3 hold buttons from earlier groups.
            radio1(.有効かぶりSw).Checked = True

            ' 有効かぶり uses indexes 0 to 5 in the same member order as the first six かぶり boxes.
            txt有効かぶり前壁外.Text = Format(.有効かぶり(0), "0.0")
            txt有効かぶり前壁内.Text = Format(.有効かぶり(1), "0.0")
            txt有効かぶり底版上.Text = Format(.有効かぶり(2), "0.0")
            txt有効かぶり底版下.Text = Format(.有効かぶり(3), "0.0")
            txt有効かぶりフーチング上.Text = Format(.有効かぶり(4), "0.0")
            txt有効かぶりフーチング下.Text = Format(.有効かぶり(5), "0.0")

            '安全係数
            txtGmC断面常時.Text = Format(.GmC(0, 0), "0.00")
            ' Each factor array is read with the first index as the check (0 for section, 1 for
            ' serviceability) and the second as the case (0 normal, 1 seismic). Element (1, 1) is
            ' never shown for any array.
            txtGmC断面地震.Text = Format(.GmC(0, 1), "0.00")
            txtGmC使用性.Text = Format(.GmC(1, 0), "0.00")

            txtGmS断面常時.Text = Format(.GmS(0, 0), "0.00")
            txtGmS断面地震.Text = Format(.GmS(0, 1), "0.00")
            txtGmS使用性.Text = Format(.GmS(1, 0), "0.00")

            txtGfD断面常時.Text = Format(.GfD(0, 0), "0.00")
            txtGfD断面地震.Text = Format(.GfD(0, 1), "0.00")
            txtGfD使用性.Text = Format(.GfD(1, 0), "0.00")

            txtGfS断面常時.Text = Format(.GfS(0, 0), "0.00")
            txtGfS断面地震.Text = Format(.GfS(0, 1), "0.00")
            txtGfS使用性.Text = Format(.GfS(1, 0), "0.00")

            txtGfJ断面常時.Text = Format(.GfJ(0, 0), "0.00")
            txtGfJ断面地震.Text = Format(.GfJ(0, 1), "0.00")
            txtGfJ使用性.Text = Format(.GfJ(1, 0), "0.00")
            ' Row 3 of the factor arrays fills the second normal-case box. Row 2 is never read
            ' here.
            txtGfJ断面常時2.Text = Format(.GfJ(3, 0), "0.00")

            txtGfH断面常時.Text = Format(.GfH(0, 0), "0.00")
            txtGfH断面地震.Text = Format(.GfH(0, 1), "0.00")
            txtGfH使用性.Text = Format(.GfH(1, 0), "0.00")
            txtGfH断面常時2.Text = Format(.GfH(3, 0), "0.00")

            txtGfW断面常時.Text = Format(.GfW(0, 0), "0.00")
            txtGfW断面地震.Text = Format(.GfW(0, 1), "0.00")
            txtGfW使用性.Text = Format(.GfW(1, 0), "0.00")
            txtGfW断面常時2.Text = Format(.GfW(3, 0), "0.00")

            ' GfK has no seismic box, so GfK(0, 1) is not displayed.
            txtGfK断面常時.Text = Format(.GfK(0, 0), "0.00")
            txtGfK使用性.Text = Format(.GfK(1, 0), "0.00")

            ' GfDs has no normal-case box; only (0, 1) and (1, 0) are read.
            txtGfDs断面地震.Text = Format(.GfDs(0, 1), "0.00")
            txtGfDs使用性.Text = Format(.GfDs(1, 0), "0.00")

            txtGfF断面常時.Text = Format(.GfF(0, 0), "0.00")
            txtGfF断面地震.Text = Format(.GfF(0, 1), "0.00")
            txtGfF使用性.Text = Format(.GfF(1, 0), "0.00")
            txtGfF断面常時2.Text = Format(.GfF(3, 0), "0.00")

            txtGfDv断面常時.Text = Format(.GfDv(0, 0), "0.00")
            txtGfDv断面地震.Text = Format(.GfDv(0, 1), "0.00")
            txtGfDv使用性.Text = Format(.GfDv(1, 0), "0.00")
            txtGfDv断面常時2.Text = Format(.GfDv(3, 0), "0.00")

            txtGfDf断面常時.Text = Format(.GfDf(0, 0), "0.00")
            txtGfDf断面地震.Text = Format(.GfDf(0, 1), "0.00")
            txtGfDf使用性.Text = Format(.GfDf(1, 0), "0.00")
            txtGfDf断面常時2.Text = Format(.GfDf(3, 0), "0.00")

            txtGiA断面常時.Text = Format(.GiA(0, 0), "0.00")
            txtGiA断面地震.Text = Format(.GiA(0, 1), "0.00")
            txtGiA使用性.Text = Format(.GiA(1, 0), "0.00")

            txtGbA断面常時.Text = Format(.GbA(0, 0), "0.00")
            txtGbA断面地震.Text = Format(.GbA(0, 1), "0.00")
            txtGbA使用性.Text = Format(.GbA(1, 0), "0.00")

            ' GbB is one-dimensional, unlike the other factor arrays.
            txtGbB断面常時.Text = Format(.GbB(0), "0.00")
            ' GbB index 0 feeds the section box and index 1 the serviceability box; there is no
            ' seismic entry.
            txtGbB使用性.Text = Format(.GbB(1), "0.00")
            txtGbC断面常時.Text = Format(.GbC(0, 0), "0.00")
            txtGbC断面地震.Text = Format(.GbC(0, 1), "0.00")
            txtGbC使用性.Text = Format(.GbC(1, 0), "0.00")

            txtGbD断面常時.Text = Format(.GbD(0, 0), "0.00")
            txtGbD断面地震.Text = Format(.GbD(0, 1), "0.00")
            txtGbD使用性.Text = Format(.GbD(1, 0), "0.00")

            radio1(0) = RadioSwGb0
            radio1(1) = RadioSwGb1
            ' SwGb must be 0 or 1; slot 2 still holds Radio常時引き波時 and slot 3 is Nothing.
            radio1(.SwGb).Checked = True

            '地盤バネ
            txtEFai0.Text = Format(.EFai(0), "0.00000")
            ' Ground-spring values keep five decimals, matching the 10 ^ -5 rounding step in their
            ' Leave handler.
            txtEFai1.Text = Format(.EFai(1), "0.00000")
            txtEFai2.Text = Format(.EFai(2), "0.00000")

            '部材に生じる力の算定条件
            radio1(0) = RadioGnTei0
            radio1(1) = RadioGnTei1
            ' GnTei must be 0 or 1, for the same reason as SwGb.
            radio1(.GnTei).Checked = True
            radio1(0) = RadioDeepBeamSw0
            radio1(1) = RadioDeepBeamSw1
            ' The value must convert to 0 or 1 to index the array.
            radio1(CInt(.DeepBeamSw)).Checked = True

            '形状・荷重データ
            radio1(0) = Radio形状種類0
            radio1(1) = Radio形状種類1
            radio1(2) = Radio形状種類2
            radio1(3) = Radio形状種類3
            ' All four slots are reassigned here, so 形状種類 may be 0 to 3.
            radio1(.形状種類).Checked = True

            'ラジオボタン　扶壁のタイプ
            ' 0:前趾型 1:後趾型
            radio1(0) = Radio扶壁数0
            ' From here on, slot 3 holds Radio形状種類3 instead of Nothing. A later two-button switch
            ' holding 3 would therefore check a shape button instead of throwing.
            radio1(1) = Radio扶壁数1
            ' NFhk must be 0 or 1; slots 2 and 3 still hold shape buttons.
            radio1(.NFhk).Checked = True

            '寸法全高さ
            If .mvar寸法全高さ = 1.0E-10 Then
                ' Dimensions use the unsigned "0.000" format with no padding, so 4.25 shows as
                ' "4.250". The 1.0E-10 marker still gives a blank box.
                txt寸法全高さ.Text = ""
            Else
                txt寸法全高さ.Text = Format(.mvar寸法全高さ, "0.000")
            End If

            '寸法全巾
            If .mvar寸法全巾 = 1.0E-10 Then
                ' The field mvar寸法全巾 feeds the box txt寸法全幅.
                txt寸法全幅.Text = ""
            Else
                txt寸法全幅.Text = Format(.mvar寸法全巾, "0.000")
            End If

            '寸法底版厚
            If .mvar寸法底版厚 = 1.0E-10 Then
                txt寸法底版厚.Text = ""
            Else
                txt寸法底版厚.Text = Format(.mvar寸法底版厚, "0.000")
            End If

            '寸法扶壁厚
            If .mvar寸法扶壁厚 = 1.0E-10 Then
                txt寸法扶壁厚.Text = ""
            Else
                txt寸法扶壁厚.Text = Format(.mvar寸法扶壁厚, "0.000")
            End If

            '寸法底版奥行
            If .mvar寸法底版奥行 = 1.0E-10 Then
                txt寸法底版奥行.Text = ""
            Else
                txt寸法底版奥行.Text = Format(.mvar寸法底版奥行, "0.000")
            End If

            '寸法前壁厚
            If .mvar寸法前壁厚 = 1.0E-10 Then
                txt寸法前壁厚.Text = ""
            Else
                txt寸法前壁厚.Text = Format(.mvar寸法前壁厚, "0.000")
            End If

            '寸法ハンチ厚
            If .mvar寸法ハンチ厚 = 1.0E-10 Then
                txt寸法ハンチ厚.Text = ""
            Else
                txt寸法ハンチ厚.Text = Format(.mvar寸法ハンチ厚, "0.000")
            End If
            '寸法扶壁頂長
            If .mvar寸法扶壁頂長 = 1.0E-10 Then
                txt寸法扶壁頂長.Text = ""
            Else
                txt寸法扶壁頂長.Text = Format(.mvar寸法扶壁頂長, "0.000")
            End If
            '寸法扶壁背高
            If .mvar寸法扶壁背高 = 1.0E-10 Then
                txt寸法扶壁背高.Text = ""
            Else
                txt寸法扶壁背高.Text = Format(.mvar寸法扶壁背高, "0.000")
            End If
            ' These three footing dimensions are shown blank when they hold the marker 1.0E-10.
            If .mvar寸法フーチング長 = 1.0E-10 Then
                txt寸法フーチング長.Text = ""
            Else
                txt寸法フーチング長.Text = Format(.mvar寸法フーチング長, "0.000")
            End If
            If .mvar寸法フーチング厚 = 1.0E-10 Then
                txt寸法フーチング厚.Text = ""
            Else
                txt寸法フーチング厚.Text = Format(.mvar寸法フーチング厚, "0.000")
            End If
            If .mvar寸法フーチングハンチ = 1.0E-10 Then
                txt寸法フーチングハンチ.Text = ""
            Else
                txt寸法フーチングハンチ.Text = Format(.mvar寸法フーチングハンチ, "0.000")
            End If

            ' FhkL and FhkA follow the same blank-marker rule and three-decimal format as the
            ' dimensions above.
            If .mvarFhkL = 1.0E-10 Then
                txtFhkL.Text = ""
            Else
                txtFhkL.Text = Format(.mvarFhkL, "0.000")
            End If
            If .mvarFhkA = 1.0E-10 Then
                txtFhkA.Text = ""
            Else
                txtFhkA.Text = Format(.mvarFhkA, "0.000")
            End If

            '前壁形状未定の時は、
            'ブランクとする　
            If .mvar寸法前壁水平距離 = 1.0E-10 Then
                txt寸法前壁水平距離.Text = ""
            Else
                txt寸法前壁水平距離.Text = Format(.mvar寸法前壁水平距離, "0.000")
            End If

            ' The vertical front-wall height is blanked on the same marker as the horizontal
            ' distance above.
            If .mvar寸法前壁鉛直部高 = 1.0E-10 Then
                txt寸法前壁鉛直部高.Text = ""
            Else
                txt寸法前壁鉛直部高.Text = Format(.mvar寸法前壁鉛直部高, "0.000")
            End If

            '土圧荷重の分割数
            ComboKajuN0.Text = CStr(.土圧荷重変化点数(0))
            ' Each combo shows its count as plain text, so a count of 3 gives "3". The same count
            ' goes to Set_Grid_土圧 below, so the combo and its grid start from one value.
            ComboKajuN1.Text = CStr(.土圧荷重変化点数(1))
            ComboKajuN2.Text = CStr(.土圧荷重変化点数(2))

            '土圧
            Call Set_Grid_土圧(0, .土圧荷重変化点数(0), AeC_GRID土圧0)
            ' The first argument (0 to 2) picks the data set for each grid. The index, the count
            ' and the grid must stay paired.
            Call Set_Grid_土圧(1, .土圧荷重変化点数(1), AeC_GRID土圧1)
            Call Set_Grid_土圧(2, .土圧荷重変化点数(2), AeC_GRID土圧2)

            '残留水圧
            Call Set_Grid_残留水圧(0, AeC_GRID残留水圧0)
            ' Residual water pressure and ground reaction use the same 0-to-2 index for each grid,
            ' but take no count argument.
            Call Set_Grid_残留水圧(1, AeC_GRID残留水圧1)
            Call Set_Grid_残留水圧(2, AeC_GRID残留水圧2)

            '引き波波圧
            Call Set_Grid_引き波波圧(AeC_GRID引き波波圧)

            '地盤反力
            Call Set_Grid_地盤反力(0, AeC_GRID地盤反力0)
            Call Set_Grid_地盤反力(1, AeC_GRID地盤反力1)
            Call Set_Grid_地盤反力(2, AeC_GRID地盤反力2)

            '揚圧力
            txt荷重揚圧力P.Text = Format(.mvar荷重揚圧力強度, "0.000")
            ' Uplift and the loads below have no blank marker, so a stored 1.0E-10 shows as
            ' "0.000".
            txt荷重揚圧力D.Text = Format(.mvar荷重揚圧力距離, "0.000")

            '動水圧
            txt荷重動水圧DL.Text = Format(.DsLv, "0.000")
            txt荷重動水圧H.Text = Format(.DsHH, "0.000")
            ' DsKh is also shown to three decimals, so 0.15 appears as "0.150".
            txt荷重動水圧K.Text = Format(.DsKh, "0.000")

            '前壁摩擦力
            txt荷重前壁摩擦力P0.Text = Format(.底版前壁摩擦力常時, "0.000")
            ' Front-wall friction and back earth pressure come as separate normal and seismic
            ' fields rather than as arrays.
            txt荷重前壁摩擦力P1.Text = Format(.底版前壁摩擦力地震, "0.000")

            txt荷重背面土圧P0.Text = Format(.底版背面土圧常時, "0.000")
            txt荷重背面土圧P1.Text = Format(.底版背面土圧地震, "0.000")

            radio1(0) = Radio設計基準仕様0
            radio1(1) = Radio設計基準仕様1
            ' 設計基準仕様 must be 0 or 1; slots 2 and 3 hold Radio形状種類2 and Radio形状種類3.
            radio1(.設計基準仕様).Checked = True

            ' Only four of the five slots are used. The loop below reads the box for each position
            ' from index 0 to 3.
            multiIti(0) = txt検討前壁Iti0
            multiIti(1) = txt検討前壁Iti1
            multiIti(2) = txt検討前壁Iti2
            multiIti(3) = txt検討前壁Iti3

            ' One counter indexes both mvar検討前壁 and multiIti.
            Dim n As Integer = 0
            ' Post-tested loop, so it runs exactly four times (n = 0 to 3). mvar検討前壁 must have at
            ' least four elements. A position whose Flg is False is shown blank rather than as its
            ' stored Iti.
            Do
                ' Only Flg decides between a number and a blank. Iti is not tested against the
                ' 1.0E-10 marker, so a flagged position holding it shows "0.000".
                If .mvar検討前壁(n).Flg = True Then
                    multiIti(n).Text = Format(.mvar検討前壁(n).Iti, "0.000")

                Else
                    multiIti(n).Text = ""
                End If
                n = n + 1
            Loop While n <= 3

            radio1(0) = Radio検討底版0
            radio1(1) = Radio検討底版1
            ' 検討底版 must be 0 or 1.
            radio1(.検討底版).Checked = True

            radio1(0) = RadioTeiSt0
            radio1(1) = RadioTeiSt1
            ' TeiSt must be 0 or 1, as must 検討底版.
            radio1(.TeiSt).Checked = True

            ' Only slots 0 and 1 are reassigned. Slots 2 and 3 still point at front-wall boxes,
            ' but the loop below never reaches them.
            multiIti(0) = txt検討扶壁Iti0
            multiIti(1) = txt検討扶壁Iti1

            ' This is a separate counter for the two 扶壁 positions; mvar検討扶壁 and 検討扶壁 each need at
            ' least two elements.
            Dim m As Integer = 0
            ' Runs exactly twice (m = 0 and 1). The flag comes from mvar検討扶壁 and the number from
            ' 検討扶壁.
            Do
                If .mvar検討扶壁(m).Flg = True Then
                    ' For example, a flagged 検討扶壁(1) of 2.5 shows as "2.500" in txt検討扶壁Iti1.
                    multiIti(m).Text = Format(.検討扶壁(m), "0.000")
                Else
                    multiIti(m).Text = ""
                End If
                m = m + 1
            Loop While m <= 1

            radio1(0) = RadioFcgSsw0
            radio1(1) = RadioFcgSsw1
            ' FcgSsw and the four switches after it must be 0 or 1. Slots 2 and 3 still hold the
            ' shape buttons, so 2 or 3 would check Radio形状種類2 or Radio形状種類3.
            radio1(.FcgSsw).Checked = True

            radio1(0) = Radiofudsw0
            radio1(1) = Radiofudsw1
            radio1(.fudsw).Checked = True

            radio1(0) = RadioFhkDsw0
            radio1(1) = RadioFhkDsw1
            ' FhkDsw follows the same 0-or-1 rule.
            radio1(.FhkDsw).Checked = True

            radio1(0) = RadioFGaiSw0
            radio1(1) = RadioFGaiSw1
            radio1(.FGaiSw).Checked = True

            radio1(0) = RadioFhkBe0
            radio1(1) = RadioFhkBe1
            ' FhkBe follows the same 0-or-1 rule.
            radio1(.FhkBe).Checked = True

            '0:3本扱い        ※偏心によるモーメント考慮しない
            '1:4本扱い        ※偏心によるモーメントは考慮せずにせん断
            '2:6本扱い        ※偏心によるモーメントは考慮して照査
            radio1(0) = Radio3本
            radio1(1) = Radio4本
            radio1(2) = Radio6本
            ' All three slots of this group are reassigned, so 吊筋数 may be 0 to 2.
            radio1(.吊筋数).Checked = True

            '0 段落し
            '1 段落し無し
            radio1(0) = Radio吊筋状態0
            radio1(1) = Radio吊筋状態1
            ' 吊筋状態 must be 0 or 1; slot 2 now holds Radio6本, so a 2 would check the six-bar
            ' option.
            radio1(.吊筋状態).Checked = True

            '吊筋
            'k
            txt吊筋k.Text = Format(.mvar吊筋k, "0.00")

            't 呼び径
            txt吊筋t.Text = Format(.mvar吊筋t, "0")

            'Gb 弾性係数
            txt吊筋Gb.Text = Format(.mvar吊筋Gb, "0.00")

            'α
            txt吊筋Alf.Text = Format(.mvar吊筋Alf, "0.00")

            'γi
            txt吊筋γi.Text = Format(.mvar吊筋γi, "0.00")

            'γf
            txt吊筋γf.Text = Format(.mvar吊筋γf, "0.00")

            '吊筋のかぶり
            '0 無い場合(チェックなし)
            '1 75mm以上あり
            '2 150mm以上あり
            radio1(0) = Radio吊筋Gc0
            radio1(1) = Radio吊筋Gc1
            radio1(2) = Radio吊筋Gc2
            ' mvar吊筋Gc may be 0 to 2, matching the three cover options listed above.
            radio1(.mvar吊筋Gc).Checked = True

            'h1
            txt吊筋h1.Text = Format(.mvar吊筋h1, "0.000")

            'h2
            txt吊筋h2.Text = Format(.mvar吊筋h2, "0.000")

            'b
            txt吊筋b.Text = Format(.mvar吊筋b, "0.000")

            'l
            txt吊筋l.Text = Format(.mvar吊筋l, "0.000")

            '吊筋の配置パターン
            '0 主鉄筋純間隔150mm以下
            '1　主鉄筋純間隔150mmを超え200mm以下
            radio1(0) = Radio吊筋Dptn0
            radio1(1) = Radio吊筋Dptn1
            ' mvar吊筋Dptn must be 0 or 1; slot 2 still holds Radio吊筋Gc2.
            radio1(.mvar吊筋Dptn).Checked = True

        End With

    End Sub

    ''' <summary>
    ''' One handler serves many boxes through Handles, including the three Txt補強筋 boxes that
    ''' SetValue does not fill. A box left out of the list, such as txtGmC断面常時, gets no select-all
    ''' on click.
    ''' </summary>
    Private Sub TextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles TxtHWL.MouseDown, TxtLWL.MouseDown, TxtRWL.MouseDown, Txtブロック据付高.MouseDown, Txt天端高.MouseDown, Txt盛土高.MouseDown, Txt裏込土境界線1.MouseDown, Txt裏込土境界線2.MouseDown, txtけん引力作用位置.MouseDown, _
            txtFhkA.MouseDown, txtFhkL.MouseDown, txtけん引力作用力.MouseDown, txt寸法ハンチ厚.MouseDown, txt寸法全幅.MouseDown, txt寸法全高さ.MouseDown, txt寸法前壁厚.MouseDown, txt寸法前壁水平距離.MouseDown, txt寸法前壁鉛直部高.MouseDown, _
            txt寸法底版厚.MouseDown, txt寸法底版奥行.MouseDown, txt寸法扶壁厚.MouseDown, txt寸法扶壁背高.MouseDown, txt寸法扶壁頂長.MouseDown, txt検討前壁Iti0.MouseDown, txt検討前壁Iti1.MouseDown, txt検討前壁Iti2.MouseDown, txt検討前壁Iti3.MouseDown, txt検討扶壁Iti0.MouseDown, txt検討扶壁Iti1.MouseDown, _
            txt寸法フーチングハンチ.MouseDown, txt寸法フーチング厚.MouseDown, txt寸法フーチング長.MouseDown, txt上載荷重常時.MouseDown, txt上載荷重地震時.MouseDown, txt上載荷重引き波時.MouseDown, txt荷重揚圧力P.MouseDown, txt荷重揚圧力D.MouseDown, _
            txt荷重動水圧DL.MouseDown, txt荷重動水圧H.MouseDown, txt荷重動水圧K.MouseDown, txt荷重前壁摩擦力P0.MouseDown, txt荷重前壁摩擦力P1.MouseDown, txt荷重背面土圧P0.MouseDown, txt荷重背面土圧P1.MouseDown, txt吊筋h1.MouseDown, txt吊筋h2.MouseDown, txt吊筋b.MouseDown, txt吊筋l.MouseDown, _
            txtTaFuheki.MouseDown, txtTaEtc.MouseDown, txtToa.MouseDown, txtr鉄筋コンクリ.MouseDown, txtr無筋コンクリ.MouseDown, txtr海水.MouseDown, Txtr裏込土湿潤A.MouseDown, Txtr裏込土湿潤B.MouseDown, Txtr裏込土湿潤C.MouseDown, _
            Txtr裏込土水中A.MouseDown, Txtr裏込土水中B.MouseDown, Txtr裏込土水中C.MouseDown, Txtr裏込土飽和A.MouseDown, Txtr裏込土飽和B.MouseDown, Txtr裏込土飽和C.MouseDown, txt扶壁中心間隔.MouseDown, _
            txtGbA使用性.MouseDown, txtGbA断面地震.MouseDown, txtGbA断面常時.MouseDown, txtGbB使用性.MouseDown, txtGbB断面常時.MouseDown, txtGbC使用性.MouseDown, txtGbC断面地震.MouseDown, txtGbC断面常時.MouseDown, _
            txtGfDf使用性.MouseDown, txtGfDf断面地震.MouseDown, txtGfDf断面常時.MouseDown, txtGfDf断面常時2.MouseDown, txtGfDs使用性.MouseDown, txtGfDv使用性.MouseDown, txtGfDv断面地震.MouseDown, txtGfDv断面常時.MouseDown, txtGfDv断面常時2.MouseDown, _
            txtGfD断面常時.MouseDown, txtGfF使用性.MouseDown, txtGfF断面地震.MouseDown, txtGfF断面常時.MouseDown, txtGfF断面常時2.MouseDown, txtGfH断面常時2.MouseDown, txtGfJ断面常時2.MouseDown, txtGfW断面常時2.MouseDown, _
            txtGiA使用性.MouseDown, txtGiA断面地震.MouseDown, txtGiA断面常時.MouseDown, txt吊筋k.MouseDown, txt吊筋Gb.MouseDown, txt吊筋Alf.MouseDown, txt吊筋γi.MouseDown, txt吊筋γf.MouseDown, _
            txtZck.MouseDown, txtZca.MouseDown, txt鉄筋Type1Zsa.MouseDown, txt鉄筋Type2Zsa.MouseDown, txt鉄筋Type2Ta.MouseDown, txtfdck.MouseDown, txtEc.MouseDown, txtFyk0.MouseDown, txtEs.MouseDown, txtFyk1.MouseDown, txt扶壁有効幅.MouseDown, _
            txtかぶり前壁外.MouseDown, txtかぶり前壁内.MouseDown, txtかぶり底版上.MouseDown, txtかぶり底版下.MouseDown, txtかぶりフーチング上.MouseDown, txtかぶりフーチング下.MouseDown, txtかぶり扶壁純.MouseDown, txtかぶり扶壁有1.MouseDown, txtかぶり扶壁有2.MouseDown, txtかぶり扶壁有3.MouseDown, _
            txt有効かぶり前壁外.MouseDown, txt有効かぶり前壁内.MouseDown, txt有効かぶり底版上.MouseDown, txt有効かぶり底版下.MouseDown, txt有効かぶりフーチング上.MouseDown, txt有効かぶりフーチング下.MouseDown, _
            txtWlim0.MouseDown, txtWlim1.MouseDown, txtEFai0.MouseDown, txtEFai1.MouseDown, txtEFai2.MouseDown, txt吊筋t.MouseDown, _
            txtSTnm0.MouseDown, txtSTnm1.MouseDown, txt鉄筋Type1.MouseDown, txt鉄筋Type2.MouseDown, Txt補強筋Hon.MouseDown, Txt補強筋S.MouseDown, Txt補強筋αs.MouseDown

        ' クリックで全選択（Option Strict Off の遅延バインド）
        sender.SelectAll()

    End Sub

    ' 数値欄を離れたら SetValue と同じ書式で書き直す（値は GetValue と同じく funMarume で丸める）
    Private Sub TextBox標高_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles TxtHWL.Leave, TxtLWL.Leave, TxtRWL.Leave, Txtブロック据付高.Leave, Txt天端高.Leave, Txt盛土高.Leave, Txt裏込土境界線1.Leave, Txt裏込土境界線2.Leave, txtけん引力作用位置.Leave

        ' 数値でなければ未入力（1E-10）なので空白のまま
        If IsNumeric(sender.Text) = False Then
            ' Any text that IsNumeric rejects, including an empty box, is cleared rather than
            ' turned into 0.
            sender.Text = ""
        Else
            ' Val parses the text, funMarume rounds it on a 0.001 step, and the result gets the
            ' same signed, padded format as SetValue. A rounded -1.2 becomes "-1.200  " and a
            ' rounded 0 becomes "0.000   ".
            sender.Text = String.Format("{0,-8:+0.000;-0.000;0.000}", funMarume(Val(sender.Text), CDbl(0.001), 0))
        End If
    End Sub

    ''' <summary>
    ''' These boxes may be blank, so non-numeric text stays blank here instead of becoming 0. The
    ''' footing dimensions, which SetValue also blanks on the marker, go to TextBox0000_Leave
    ''' instead.
    ''' </summary>
    Private Sub TextBox0000空白_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles txtFhkA.Leave, txtFhkL.Leave, txtけん引力作用力.Leave, txt寸法ハンチ厚.Leave, txt寸法全幅.Leave, txt寸法全高さ.Leave, txt寸法前壁厚.Leave, txt寸法前壁水平距離.Leave, txt寸法前壁鉛直部高.Leave, _
            txt寸法底版厚.Leave, txt寸法底版奥行.Leave, txt寸法扶壁厚.Leave, txt寸法扶壁背高.Leave, txt寸法扶壁頂長.Leave, txt検討前壁Iti0.Leave, txt検討前壁Iti1.Leave, txt検討前壁Iti2.Leave, txt検討前壁Iti3.Leave, txt検討扶壁Iti0.Leave, txt検討扶壁Iti1.Leave

        ' 数値でなければ未入力で空白。扶壁の検討位置は GetValue が 0.0001 以下も未入力とする
        If IsNumeric(sender.Text) = False OrElse ((sender Is txt検討扶壁Iti0 Or sender Is txt検討扶壁Iti1) And Math.Abs(Val(sender.Text)) <= CDbl(0.0001)) Then
            ' For the two 扶壁 boxes, an entry within 0.0001 of zero is cleared too: "0.00005" and
            ' "-0.0001" become blank, while "0.002" is kept and formatted.
            sender.Text = ""
        Else
            ' Other entries are rounded on a 0.001 step and shown without sign or padding, so a
            ' rounded 4.25 reads "4.250".
            sender.Text = Format(funMarume(Val(sender.Text), CDbl(0.001), 0), "0.000")
        End If
    End Sub

    ''' <summary>
    ''' There is no IsNumeric check here. Val returns 0 for text with no leading number, so a blank
    ''' or "abc" becomes "0.000" rather than blank.
    ''' </summary>
    Private Sub TextBox0000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles txt寸法フーチングハンチ.Leave, txt寸法フーチング厚.Leave, txt寸法フーチング長.Leave, txt上載荷重常時.Leave, txt上載荷重地震時.Leave, txt上載荷重引き波時.Leave, txt荷重揚圧力P.Leave, txt荷重揚圧力D.Leave, _
            txt荷重動水圧DL.Leave, txt荷重動水圧H.Leave, txt荷重動水圧K.Leave, txt荷重前壁摩擦力P0.Leave, txt荷重前壁摩擦力P1.Leave, txt荷重背面土圧P0.Leave, txt荷重背面土圧P1.Leave, txt吊筋h1.Leave, txt吊筋h2.Leave, txt吊筋b.Leave, txt吊筋l.Leave

        sender.Text = Format(funMarume(Val(sender.Text), CDbl(0.001), 0), "0.000")
    End Sub

    ''' <summary>
    ''' Covers the two-decimal boxes (shear stresses, unit weights and the partial factors listed),
    ''' rounded on a 0.01 step; empty text becomes "0.00".
    ''' </summary>
    Private Sub TextBox000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles txtTaFuheki.Leave, txtTaEtc.Leave, txtToa.Leave, txtr鉄筋コンクリ.Leave, txtr無筋コンクリ.Leave, txtr海水.Leave, Txtr裏込土湿潤A.Leave, Txtr裏込土湿潤B.Leave, Txtr裏込土湿潤C.Leave, _
            Txtr裏込土水中A.Leave, Txtr裏込土水中B.Leave, Txtr裏込土水中C.Leave, Txtr裏込土飽和A.Leave, Txtr裏込土飽和B.Leave, Txtr裏込土飽和C.Leave, txt扶壁中心間隔.Leave, _
            txtGbA使用性.Leave, txtGbA断面地震.Leave, txtGbA断面常時.Leave, txtGbB使用性.Leave, txtGbB断面常時.Leave, txtGbC使用性.Leave, txtGbC断面地震.Leave, txtGbC断面常時.Leave, _
            txtGfDf使用性.Leave, txtGfDf断面地震.Leave, txtGfDf断面常時.Leave, txtGfDf断面常時2.Leave, txtGfDs使用性.Leave, txtGfDv使用性.Leave, txtGfDv断面地震.Leave, txtGfDv断面常時.Leave, txtGfDv断面常時2.Leave, _
            txtGfD断面常時.Leave, txtGfF使用性.Leave, txtGfF断面地震.Leave, txtGfF断面常時.Leave, txtGfF断面常時2.Leave, txtGfH断面常時2.Leave, txtGfJ断面常時2.Leave, txtGfW断面常時2.Leave, _
            txtGiA使用性.Leave, txtGiA断面地震.Leave, txtGiA断面常時.Leave, txt吊筋k.Leave, txt吊筋Gb.Leave, txt吊筋Alf.Leave, txt吊筋γi.Leave, txt吊筋γf.Leave

        sender.Text = Format(funMarume(Val(sender.Text), CDbl(0.01), 0), "0.00")
    End Sub

    ''' <summary>
    ''' Covers the one-decimal boxes (allowable stresses, strengths, moduli and covers), rounded on
    ''' a 0.1 step; an entry of "24" ends as "24.0".
    ''' </summary>
    Private Sub TextBox00_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles txtZck.Leave, txtZca.Leave, txt鉄筋Type1Zsa.Leave, txt鉄筋Type2Zsa.Leave, txt鉄筋Type2Ta.Leave, txtfdck.Leave, txtEc.Leave, txtFyk0.Leave, txtEs.Leave, txtFyk1.Leave, txt扶壁有効幅.Leave, _
            txtかぶり前壁外.Leave, txtかぶり前壁内.Leave, txtかぶり底版上.Leave, txtかぶり底版下.Leave, txtかぶりフーチング上.Leave, txtかぶりフーチング下.Leave, txtかぶり扶壁純.Leave, txtかぶり扶壁有1.Leave, txtかぶり扶壁有2.Leave, txtかぶり扶壁有3.Leave, _
            txt有効かぶり前壁外.Leave, txt有効かぶり前壁内.Leave, txt有効かぶり底版上.Leave, txt有効かぶり底版下.Leave, txt有効かぶりフーチング上.Leave, txt有効かぶりフーチング下.Leave

        sender.Text = Format(funMarume(Val(sender.Text), CDbl(0.1), 0), "0.0")
    End Sub

    ''' <summary>
    ''' Wlim boxes round on a 0.0001 step to match their four-decimal format in SetValue.
    ''' </summary>
    Private Sub TextBox00000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWlim0.Leave, txtWlim1.Leave
        sender.Text = Format(funMarume(Val(sender.Text), CDbl(0.0001), 0), "0.0000")
    End Sub

    ''' <summary>
    ''' 10 ^ -5 evaluates to the Double 0.00001, the step for the five-decimal ground-spring values.
    ''' </summary>
    Private Sub TextBox000000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEFai0.Leave, txtEFai1.Leave, txtEFai2.Leave
        sender.Text = Format(funMarume(Val(sender.Text), CDbl(10 ^ -5), 0), "0.00000")
    End Sub

    ''' <summary>
    ''' txt吊筋t is rounded on a step of 1 and shown with no decimals, matching its "0" format in
    ''' SetValue.
    ''' </summary>
    Private Sub TextBox0_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt吊筋t.Leave
        sender.Text = Format(funMarume(Val(sender.Text), CDbl(1), 0), "0")
    End Sub

    ' せん断補強筋は Set_配筋情報 と同じく書式なしの数値（Get_配筋情報 は Val で読む）
    Private Sub TextBox補強筋_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt補強筋Hon.Leave, Txt補強筋S.Leave, Txt補強筋αs.Leave
        ' The Double from Val is assigned to Text and converted implicitly under Option Strict
        ' Off, so "12.50" becomes "12.5" and "abc" becomes "0". No rounding or fixed decimals are
        ' applied.
        sender.Text = Val(sender.Text)
    End Sub
End Class
