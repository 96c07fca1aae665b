Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label47.Text = "2段目 15cm(1,2段の中央)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(139, 184)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(85, 15)
        Me.Label40.TabIndex = 39
        Me.Label40.Text = "1段目 10cm"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(21, 167)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(339, 15)
        Me.Label39.TabIndex = 38
        Me.Label39.Text = "※斜め筋が3段あり 10cm,20cm30cmで施工される場合"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(222, 76)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 15)
        Me.Label34.TabIndex = 37
        Me.Label34.Text = "下"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(222, 51)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(22, 15)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "下"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(222, 27)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(22, 15)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "内"
        '
        'txtかぶりフーチング下
        '
        Me.txtかぶりフーチング下.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶりフーチング下.Location = New System.Drawing.Point(258, 73)
        Me.txtかぶりフーチング下.Name = "txtかぶりフーチング下"
        Me.txtかぶりフーチング下.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶりフーチング下.TabIndex = 5
        Me.txtかぶりフーチング下.Text = "8.0"
        '
        'txtかぶり底版下
        '
        Me.txtかぶり底版下.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり底版下.Location = New System.Drawing.Point(258, 48)
        Me.txtかぶり底版下.Name = "txtかぶり底版下"
        Me.txtかぶり底版下.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり底版下.TabIndex = 3
        Me.txtかぶり底版下.Text = "7.0"
        '
        'txtかぶり前壁内
        '
        Me.txtかぶり前壁内.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり前壁内.Location = New System.Drawing.Point(258, 24)
        Me.txtかぶり前壁内.Name = "txtかぶり前壁内"
        Me.txtかぶり前壁内.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり前壁内.TabIndex = 1
        Me.txtかぶり前壁内.Text = "5.0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(308, 132)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(30, 15)
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "3段"
        '
        'txtかぶり扶壁有3
        '
        Me.txtかぶり扶壁有3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり扶壁有3.Location = New System.Drawing.Point(344, 129)
        Me.txtかぶり扶壁有3.Name = "txtかぶり扶壁有3"
        Me.txtかぶり扶壁有3.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり扶壁有3.TabIndex = 9
        Me.txtかぶり扶壁有3.Text = "16.0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(222, 132)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 15)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "2段"
        '
        'txtかぶり扶壁有2
        '
        Me.txtかぶり扶壁有2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり扶壁有2.Location = New System.Drawing.Point(258, 129)
        Me.txtかぶり扶壁有2.Name = "txtかぶり扶壁有2"
        Me.txtかぶり扶壁有2.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり扶壁有2.TabIndex = 8
        Me.txtかぶり扶壁有2.Text = "12.0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(135, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 15)
        Me.Label31.TabIndex = 27
        Me.Label31.Text = "1段"
        '
        'txtかぶり扶壁有1
        '
        Me.txtかぶり扶壁有1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり扶壁有1.Location = New System.Drawing.Point(171, 129)
        Me.txtかぶり扶壁有1.Name = "txtかぶり扶壁有1"
        Me.txtかぶり扶壁有1.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり扶壁有1.TabIndex = 7
        Me.txtかぶり扶壁有1.Text = "8.0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(21, 132)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 15)
        Me.Label32.TabIndex = 23
        Me.Label32.Text = "扶壁(有効かぶり)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(135, 76)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(22, 15)
        Me.Label37.TabIndex = 17
        Me.Label37.Text = "上"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(135, 51)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(22, 15)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "上"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(135, 27)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(22, 15)
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "外"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(21, 104)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(95, 15)
        Me.Label45.TabIndex = 12
        Me.Label45.Text = "扶壁(純かぶり)"
        '
        'txtかぶり扶壁純
        '
        Me.txtかぶり扶壁純.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり扶壁純.Location = New System.Drawing.Point(171, 101)
        Me.txtかぶり扶壁純.Name = "txtかぶり扶壁純"
        Me.txtかぶり扶壁純.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり扶壁純.TabIndex = 6
        Me.txtかぶり扶壁純.Text = "7.0"
        '
        'txtかぶりフーチング上
        '
        Me.txtかぶりフーチング上.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶりフーチング上.Location = New System.Drawing.Point(171, 73)
        Me.txtかぶりフーチング上.Name = "txtかぶりフーチング上"
        Me.txtかぶりフーチング上.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶりフーチング上.TabIndex = 4
        Me.txtかぶりフーチング上.Text = "8.0"
        '
        'txtかぶり底版上
        '
        Me.txtかぶり底版上.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり底版上.Location = New System.Drawing.Point(171, 48)
        Me.txtかぶり底版上.Name = "txtかぶり底版上"
        Me.txtかぶり底版上.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり底版上.TabIndex = 2
        Me.txtかぶり底版上.Text = "5.0"
        '
        'txtかぶり前壁外
        '
        Me.txtかぶり前壁外.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtかぶり前壁外.Location = New System.Drawing.Point(171, 24)
        Me.txtかぶり前壁外.Name = "txtかぶり前壁外"
        Me.txtかぶり前壁外.Size = New System.Drawing.Size(45, 22)
        Me.txtかぶり前壁外.TabIndex = 0
        Me.txtかぶり前壁外.Text = "7.0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(21, 76)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(64, 15)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "フーチング"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(21, 51)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(37, 15)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "底版"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(21, 27)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(37, 15)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "前壁"
        '
        'TabPage設計限界
        '
        Me.TabPage設計限界.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計限界.Controls.Add(Me.GroupBox5)
        Me.TabPage設計限界.Controls.Add(Me.Label106)
        Me.TabPage設計限界.Controls.Add(Me.GroupBox24)
        Me.TabPage設計限界.Controls.Add(Me.GroupBox23)
        Me.TabPage設計限界.Controls.Add(Me.GroupBox21)
        Me.TabPage設計限界.Controls.Add(Me.GroupBox20)
        Me.TabPage設計限界.Controls.Add(Me.GroupBox19)
        Me.TabPage設計限界.Controls.Add(Me.GroupBox18)
        Me.TabPage設計限界.Location = New System.Drawing.Point(4, 25)
        Me.TabPage設計限界.Name = "TabPage設計限界"
        Me.TabPage設計限界.Size = New System.Drawing.Size(1125, 607)
        Me.TabPage設計限界.TabIndex = 2
        Me.TabPage設計限界.Text = "限界"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.RadioDeepBeamSw1)
        Me.GroupBox5.Controls.Add(Me.RadioDeepBeamSw0)
        Me.GroupBox5.Location = New System.Drawing.Point(505, 376)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(454, 108)
        Me.GroupBox5.TabIndex = 60
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "フーチングのせん断耐力の検討方法"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(267, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 35)
        Me.Button1.TabIndex = 62
        Me.Button1.Text = "γbについて"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RadioDeepBeamSw1
        '
        Me.RadioDeepBeamSw1.AutoSize = True
        Me.RadioDeepBeamSw1.Location = New System.Drawing.Point(15, 57)
        Me.RadioDeepBeamSw1.Name = "RadioDeepBeamSw1"
        Me.RadioDeepBeamSw1.Size = New System.Drawing.Size(103, 19)
        Me.RadioDeepBeamSw1.TabIndex = 1
        Me.RadioDeepBeamSw1.TabStop = True
        Me.RadioDeepBeamSw1.Text = "ディープビーム"
        Me.RadioDeepBeamSw1.UseVisualStyleBackColor = True
        '
        'RadioDeepBeamSw0
        '
        Me.RadioDeepBeamSw0.AutoSize = True
        Me.RadioDeepBeamSw0.Location = New System.Drawing.Point(15, 32)
        Me.RadioDeepBeamSw0.Name = "RadioDeepBeamSw0"
        Me.RadioDeepBeamSw0.Size = New System.Drawing.Size(70, 19)
        Me.RadioDeepBeamSw0.TabIndex = 0
        Me.RadioDeepBeamSw0.TabStop = True
        Me.RadioDeepBeamSw0.Text = "棒部材"
        Me.RadioDeepBeamSw0.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label106.Location = New System.Drawing.Point(552, 585)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(238, 15)
        Me.Label106.TabIndex = 59
        Me.Label106.Text = "※塩化物イオンの検討オプションは廃止"
        Me.Label106.Visible = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadioGnTei1)
        Me.GroupBox24.Controls.Add(Me.RadioGnTei0)
        Me.GroupBox24.Location = New System.Drawing.Point(555, 491)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(404, 90)
        Me.GroupBox24.TabIndex = 5
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "底版設計荷重"
        '
        'RadioGnTei1
        '
        Me.RadioGnTei1.AutoSize = True
        Me.RadioGnTei1.Location = New System.Drawing.Point(18, 50)
        Me.RadioGnTei1.Name = "RadioGnTei1"
        Me.RadioGnTei1.Size = New System.Drawing.Size(191, 19)
        Me.RadioGnTei1.TabIndex = 1
        Me.RadioGnTei1.TabStop = True
        Me.RadioGnTei1.Text = "自重、静水圧に分けて計算"
        Me.RadioGnTei1.UseVisualStyleBackColor = True
        '
        'RadioGnTei0
        '
        Me.RadioGnTei0.AutoSize = True
        Me.RadioGnTei0.Location = New System.Drawing.Point(18, 25)
        Me.RadioGnTei0.Name = "RadioGnTei0"
        Me.RadioGnTei0.Size = New System.Drawing.Size(229, 19)
        Me.RadioGnTei0.TabIndex = 0
        Me.RadioGnTei0.TabStop = True
        Me.RadioGnTei0.Text = "浮力を考慮した自重を用いて計算"
        Me.RadioGnTei0.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.txtEFai2)
        Me.GroupBox23.Controls.Add(Me.txtEFai1)
        Me.GroupBox23.Controls.Add(Me.txtEFai0)
        Me.GroupBox23.Controls.Add(Me.Label103)
        Me.GroupBox23.Controls.Add(Me.Label104)
        Me.GroupBox23.Controls.Add(Me.Label105)
        Me.GroupBox23.Controls.Add(Me.Label107)
        Me.GroupBox23.Location = New System.Drawing.Point(505, 293)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(454, 75)
        Me.GroupBox23.TabIndex = 4
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "ｺﾝｸﾘｰﾄの収縮及びｸﾘｰﾌﾟ等の影響によるひび割れ幅の"
        '
        'txtEFai2
        '
        Me.txtEFai2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEFai2.Location = New System.Drawing.Point(360, 42)
        Me.txtEFai2.Name = "txtEFai2"
        Me.txtEFai2.Size = New System.Drawing.Size(83, 22)
        Me.txtEFai2.TabIndex = 50
        Me.txtEFai2.Text = "0.00000"
        '
        'txtEFai1
        '
        Me.txtEFai1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEFai1.Location = New System.Drawing.Point(271, 42)
        Me.txtEFai1.Name = "txtEFai1"
        Me.txtEFai1.Size = New System.Drawing.Size(83, 22)
        Me.txtEFai1.TabIndex = 49
        Me.txtEFai1.Text = "0.00000"
        '
        'txtEFai0
        '
        Me.txtEFai0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEFai0.Location = New System.Drawing.Point(182, 42)
        Me.txtEFai0.Name = "txtEFai0"
        Me.txtEFai0.Size = New System.Drawing.Size(83, 22)
        Me.txtEFai0.TabIndex = 48
        Me.txtEFai0.Text = "0.00000"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(364, 19)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(37, 15)
        Me.Label103.TabIndex = 44
        Me.Label103.Text = "扶壁"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(271, 18)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(92, 15)
        Me.Label104.TabIndex = 35
        Me.Label104.Text = "底版・ﾌｰﾁﾝｸﾞ"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(179, 18)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(37, 15)
        Me.Label105.TabIndex = 13
        Me.Label105.Text = "前壁"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(6, 18)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(162, 15)
        Me.Label107.TabIndex = 4
        Me.Label107.Text = "増加を考慮する数値εφ"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.txtGbD使用性)
        Me.GroupBox21.Controls.Add(Me.txtGbD断面地震)
        Me.GroupBox21.Controls.Add(Me.txtGbD断面常時)
        Me.GroupBox21.Controls.Add(Me.Label477)
        Me.GroupBox21.Controls.Add(Me.GroupBox22)
        Me.GroupBox21.Controls.Add(Me.Label100)
        Me.GroupBox21.Controls.Add(Me.Label101)
        Me.GroupBox21.Controls.Add(Me.Label102)
        Me.GroupBox21.Controls.Add(Me.Label95)
        Me.GroupBox21.Controls.Add(Me.Label96)
        Me.GroupBox21.Controls.Add(Me.Label97)
        Me.GroupBox21.Controls.Add(Me.Label98)
        Me.GroupBox21.Controls.Add(Me.Label99)
        Me.GroupBox21.Controls.Add(Me.txtGbC使用性)
        Me.GroupBox21.Controls.Add(Me.txtGbC断面地震)
        Me.GroupBox21.Controls.Add(Me.txtGbC断面常時)
        Me.GroupBox21.Controls.Add(Me.Label94)
        Me.GroupBox21.Controls.Add(Me.txtGbB使用性)
        Me.GroupBox21.Controls.Add(Me.txtGbB断面常時)
        Me.GroupBox21.Controls.Add(Me.txtGbA使用性)
        Me.GroupBox21.Controls.Add(Me.txtGbA断面地震)
        Me.GroupBox21.Controls.Add(Me.txtGbA断面常時)
        Me.GroupBox21.Controls.Add(Me.Label89)
        Me.GroupBox21.Controls.Add(Me.Label90)
        Me.GroupBox21.Controls.Add(Me.Label91)
        Me.GroupBox21.Controls.Add(Me.Label92)
        Me.GroupBox21.Controls.Add(Me.Label93)
        Me.GroupBox21.Location = New System.Drawing.Point(505, 14)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(454, 269)
        Me.GroupBox21.TabIndex = 3
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "部材係数γb"
        '
        'txtGbD使用性
        '
        Me.txtGbD使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbD使用性.Location = New System.Drawing.Point(332, 139)
        Me.txtGbD使用性.Name = "txtGbD使用性"
        Me.txtGbD使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGbD使用性.TabIndex = 10
        Me.txtGbD使用性.Text = "10.00"
        '
        'txtGbD断面地震
        '
        Me.txtGbD断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbD断面地震.Location = New System.Drawing.Point(243, 139)
        Me.txtGbD断面地震.Name = "txtGbD断面地震"
        Me.txtGbD断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGbD断面地震.TabIndex = 9
        Me.txtGbD断面地震.Text = "10.00"
        '
        'txtGbD断面常時
        '
        Me.txtGbD断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbD断面常時.Location = New System.Drawing.Point(154, 139)
        Me.txtGbD断面常時.Name = "txtGbD断面常時"
        Me.txtGbD断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGbD断面常時.TabIndex = 8
        Me.txtGbD断面常時.Text = "10.00"
        Me.ToolTip1.SetToolTip(Me.txtGbD断面常時, "棒部材 1.1、ディープビーム 1.2")
        '
        'Label477
        '
        Me.Label477.AutoSize = True
        Me.Label477.Location = New System.Drawing.Point(11, 142)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(123, 15)
        Me.Label477.TabIndex = 69
        Me.Label477.Text = "せん断(補強筋あり)"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.RadioSwGb1)
        Me.GroupBox22.Controls.Add(Me.RadioSwGb0)
        Me.GroupBox22.Location = New System.Drawing.Point(14, 174)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(181, 85)
        Me.GroupBox22.TabIndex = 11
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "断面破壊－地震時のγb"
        '
        'RadioSwGb1
        '
        Me.RadioSwGb1.AutoSize = True
        Me.RadioSwGb1.Location = New System.Drawing.Point(18, 50)
        Me.RadioSwGb1.Name = "RadioSwGb1"
        Me.RadioSwGb1.Size = New System.Drawing.Size(112, 19)
        Me.RadioSwGb1.TabIndex = 1
        Me.RadioSwGb1.TabStop = True
        Me.RadioSwGb1.Text = "全部材で有効"
        Me.RadioSwGb1.UseVisualStyleBackColor = True
        '
        'RadioSwGb0
        '
        Me.RadioSwGb0.AutoSize = True
        Me.RadioSwGb0.Location = New System.Drawing.Point(18, 25)
        Me.RadioSwGb0.Name = "RadioSwGb0"
        Me.RadioSwGb0.Size = New System.Drawing.Size(152, 19)
        Me.RadioSwGb0.TabIndex = 0
        Me.RadioSwGb0.TabStop = True
        Me.RadioSwGb0.Text = "底版/ﾌｰﾁﾝｸﾞで有効"
        Me.RadioSwGb0.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.Color.Blue
        Me.Label100.Location = New System.Drawing.Point(364, 241)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(76, 15)
        Me.Label100.TabIndex = 65
        Me.Label100.Text = "1.15→1.30"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.Color.Blue
        Me.Label101.Location = New System.Drawing.Point(364, 220)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(76, 15)
        Me.Label101.TabIndex = 64
        Me.Label101.Text = "1.00→1.10"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.Color.Blue
        Me.Label102.Location = New System.Drawing.Point(364, 202)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(76, 15)
        Me.Label102.TabIndex = 63
        Me.Label102.Text = "1.15→1.10"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.Color.Blue
        Me.Label95.Location = New System.Drawing.Point(218, 242)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(122, 15)
        Me.Label95.TabIndex = 62
        Me.Label95.Text = "地震時せん断耐力"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.Color.Blue
        Me.Label96.Location = New System.Drawing.Point(218, 221)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(79, 15)
        Me.Label96.TabIndex = 61
        Me.Label96.Text = "地震時曲げ"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.Color.Blue
        Me.Label97.Location = New System.Drawing.Point(218, 203)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(64, 15)
        Me.Label97.TabIndex = 60
        Me.Label97.Text = "常時曲げ"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Blue
        Me.Label98.Location = New System.Drawing.Point(202, 185)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(99, 15)
        Me.Label98.TabIndex = 59
        Me.Label98.Text = "部材係数(γb)"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.Color.Blue
        Me.Label99.Location = New System.Drawing.Point(202, 168)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(243, 15)
        Me.Label99.TabIndex = 58
        Me.Label99.Text = "※H11基準とH19/H30基準との変更点"
        '
        'txtGbC使用性
        '
        Me.txtGbC使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbC使用性.Location = New System.Drawing.Point(333, 110)
        Me.txtGbC使用性.Name = "txtGbC使用性"
        Me.txtGbC使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGbC使用性.TabIndex = 7
        Me.txtGbC使用性.Text = "10.00"
        '
        'txtGbC断面地震
        '
        Me.txtGbC断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbC断面地震.Location = New System.Drawing.Point(244, 110)
        Me.txtGbC断面地震.Name = "txtGbC断面地震"
        Me.txtGbC断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGbC断面地震.TabIndex = 6
        Me.txtGbC断面地震.Text = "10.00"
        '
        'txtGbC断面常時
        '
        Me.txtGbC断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbC断面常時.Location = New System.Drawing.Point(155, 110)
        Me.txtGbC断面常時.Name = "txtGbC断面常時"
        Me.txtGbC断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGbC断面常時.TabIndex = 5
        Me.txtGbC断面常時.Text = "10.00"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(12, 113)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(126, 15)
        Me.Label94.TabIndex = 54
        Me.Label94.Text = "せん断(補強筋なし)"
        '
        'txtGbB使用性
        '
        Me.txtGbB使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbB使用性.Location = New System.Drawing.Point(333, 83)
        Me.txtGbB使用性.Name = "txtGbB使用性"
        Me.txtGbB使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGbB使用性.TabIndex = 4
        Me.txtGbB使用性.Text = "10.00"
        '
        'txtGbB断面常時
        '
        Me.txtGbB断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbB断面常時.Location = New System.Drawing.Point(155, 83)
        Me.txtGbB断面常時.Name = "txtGbB断面常時"
        Me.txtGbB断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGbB断面常時.TabIndex = 3
        Me.txtGbB断面常時.Text = "10.00"
        '
        'txtGbA使用性
        '
        Me.txtGbA使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbA使用性.Location = New System.Drawing.Point(333, 55)
        Me.txtGbA使用性.Name = "txtGbA使用性"
        Me.txtGbA使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGbA使用性.TabIndex = 2
        Me.txtGbA使用性.Text = "1.00"
        '
        'txtGbA断面地震
        '
        Me.txtGbA断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbA断面地震.Location = New System.Drawing.Point(244, 55)
        Me.txtGbA断面地震.Name = "txtGbA断面地震"
        Me.txtGbA断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGbA断面地震.TabIndex = 1
        Me.txtGbA断面地震.Text = "1.00"
        '
        'txtGbA断面常時
        '
        Me.txtGbA断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGbA断面常時.Location = New System.Drawing.Point(155, 55)
        Me.txtGbA断面常時.Name = "txtGbA断面常時"
        Me.txtGbA断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGbA断面常時.TabIndex = 0
        Me.txtGbA断面常時.Text = "1.30"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(337, 28)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(52, 15)
        Me.Label89.TabIndex = 44
        Me.Label89.Text = "使用性"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(244, 27)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(67, 15)
        Me.Label90.TabIndex = 35
        Me.Label90.Text = "断面地震"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(152, 27)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(67, 15)
        Me.Label91.TabIndex = 13
        Me.Label91.Text = "断面常時"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(12, 86)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(97, 15)
        Me.Label92.TabIndex = 12
        Me.Label92.Text = "軸方向圧縮力"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(12, 58)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(117, 15)
        Me.Label93.TabIndex = 4
        Me.Label93.Text = "曲げ・軸方向耐力"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label129)
        Me.GroupBox20.Controls.Add(Me.txtGiA使用性)
        Me.GroupBox20.Controls.Add(Me.Label121)
        Me.GroupBox20.Controls.Add(Me.txtGiA断面地震)
        Me.GroupBox20.Controls.Add(Me.txtGiA断面常時)
        Me.GroupBox20.Controls.Add(Me.Label86)
        Me.GroupBox20.Controls.Add(Me.Label87)
        Me.GroupBox20.Controls.Add(Me.Label88)
        Me.GroupBox20.Location = New System.Drawing.Point(16, 491)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(520, 90)
        Me.GroupBox20.TabIndex = 2
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "構造物係数γi"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.Color.Blue
        Me.Label129.Location = New System.Drawing.Point(373, 58)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(141, 15)
        Me.Label129.TabIndex = 60
        Me.Label129.Text = "断面常時 1.10→1.00"
        '
        'txtGiA使用性
        '
        Me.txtGiA使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGiA使用性.Location = New System.Drawing.Point(283, 55)
        Me.txtGiA使用性.Name = "txtGiA使用性"
        Me.txtGiA使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGiA使用性.TabIndex = 50
        Me.txtGiA使用性.Text = "1.00"
        '
        'Label121
        '
        Me.Label121.ForeColor = System.Drawing.Color.Blue
        Me.Label121.Location = New System.Drawing.Point(369, 16)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(126, 34)
        Me.Label121.TabIndex = 59
        Me.Label121.Text = "※H11基準とH30基準との変更点"
        '
        'txtGiA断面地震
        '
        Me.txtGiA断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGiA断面地震.Location = New System.Drawing.Point(194, 55)
        Me.txtGiA断面地震.Name = "txtGiA断面地震"
        Me.txtGiA断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGiA断面地震.TabIndex = 49
        Me.txtGiA断面地震.Text = "1.00"
        '
        'txtGiA断面常時
        '
        Me.txtGiA断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGiA断面常時.Location = New System.Drawing.Point(105, 55)
        Me.txtGiA断面常時.Name = "txtGiA断面常時"
        Me.txtGiA断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGiA断面常時.TabIndex = 48
        Me.txtGiA断面常時.Text = "1.30"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(287, 28)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(52, 15)
        Me.Label86.TabIndex = 44
        Me.Label86.Text = "使用性"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(194, 27)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(67, 15)
        Me.Label87.TabIndex = 35
        Me.Label87.Text = "断面地震"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(102, 27)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(67, 15)
        Me.Label88.TabIndex = 13
        Me.Label88.Text = "断面常時"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label256)
        Me.GroupBox19.Controls.Add(Me.Label191)
        Me.GroupBox19.Controls.Add(Me.Label190)
        Me.GroupBox19.Controls.Add(Me.txtGfF断面常時2)
        Me.GroupBox19.Controls.Add(Me.txtGfDf断面常時2)
        Me.GroupBox19.Controls.Add(Me.txtGfDv断面常時2)
        Me.GroupBox19.Controls.Add(Me.txtGfW断面常時2)
        Me.GroupBox19.Controls.Add(Me.txtGfH断面常時2)
        Me.GroupBox19.Controls.Add(Me.txtGfJ断面常時2)
        Me.GroupBox19.Controls.Add(Me.txtGfF使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfF断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfF断面常時)
        Me.GroupBox19.Controls.Add(Me.Label272)
        Me.GroupBox19.Controls.Add(Me.txtGfDf使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfDf断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfDf断面常時)
        Me.GroupBox19.Controls.Add(Me.Label85)
        Me.GroupBox19.Controls.Add(Me.txtGfDv使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfDv断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfDv断面常時)
        Me.GroupBox19.Controls.Add(Me.txtGfDs使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfDs断面地震)
        Me.GroupBox19.Controls.Add(Me.Label81)
        Me.GroupBox19.Controls.Add(Me.Label82)
        Me.GroupBox19.Controls.Add(Me.txtGfK使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfK断面常時)
        Me.GroupBox19.Controls.Add(Me.txtGfW使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfW断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfW断面常時)
        Me.GroupBox19.Controls.Add(Me.Label83)
        Me.GroupBox19.Controls.Add(Me.Label84)
        Me.GroupBox19.Controls.Add(Me.txtGfH使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfH断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfH断面常時)
        Me.GroupBox19.Controls.Add(Me.txtGfJ使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfJ断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfJ断面常時)
        Me.GroupBox19.Controls.Add(Me.Label79)
        Me.GroupBox19.Controls.Add(Me.Label80)
        Me.GroupBox19.Controls.Add(Me.txtGfS使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfS断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfS断面常時)
        Me.GroupBox19.Controls.Add(Me.txtGfD使用性)
        Me.GroupBox19.Controls.Add(Me.txtGfD断面地震)
        Me.GroupBox19.Controls.Add(Me.txtGfD断面常時)
        Me.GroupBox19.Controls.Add(Me.Label70)
        Me.GroupBox19.Controls.Add(Me.Label71)
        Me.GroupBox19.Controls.Add(Me.Label73)
        Me.GroupBox19.Controls.Add(Me.Label74)
        Me.GroupBox19.Controls.Add(Me.Label78)
        Me.GroupBox19.Location = New System.Drawing.Point(16, 130)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(471, 359)
        Me.GroupBox19.TabIndex = 1
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "荷重係数γf"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.ForeColor = System.Drawing.Color.Blue
        Me.Label256.Location = New System.Drawing.Point(105, 342)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(346, 15)
        Me.Label256.TabIndex = 94
        Me.Label256.Text = "※W↓はH30基準かつ自重と静水圧を分ける場合に有効"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(204, 37)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(48, 15)
        Me.Label191.TabIndex = 93
        Me.Label191.Text = "W↓※"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(111, 37)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(33, 15)
        Me.Label190.TabIndex = 92
        Me.Label190.Text = "W↑"
        '
        'txtGfF断面常時2
        '
        Me.txtGfF断面常時2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfF断面常時2.Location = New System.Drawing.Point(194, 257)
        Me.txtGfF断面常時2.Name = "txtGfF断面常時2"
        Me.txtGfF断面常時2.Size = New System.Drawing.Size(83, 22)
        Me.txtGfF断面常時2.TabIndex = 26
        Me.txtGfF断面常時2.Text = "10.00"
        '
        'txtGfDf断面常時2
        '
        Me.txtGfDf断面常時2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDf断面常時2.Location = New System.Drawing.Point(194, 316)
        Me.txtGfDf断面常時2.Name = "txtGfDf断面常時2"
        Me.txtGfDf断面常時2.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDf断面常時2.TabIndex = 34
        Me.txtGfDf断面常時2.Text = "10.00"
        '
        'txtGfDv断面常時2
        '
        Me.txtGfDv断面常時2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDv断面常時2.Location = New System.Drawing.Point(194, 288)
        Me.txtGfDv断面常時2.Name = "txtGfDv断面常時2"
        Me.txtGfDv断面常時2.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDv断面常時2.TabIndex = 30
        Me.txtGfDv断面常時2.Text = "10.00"
        '
        'txtGfW断面常時2
        '
        Me.txtGfW断面常時2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfW断面常時2.Location = New System.Drawing.Point(194, 169)
        Me.txtGfW断面常時2.Name = "txtGfW断面常時2"
        Me.txtGfW断面常時2.Size = New System.Drawing.Size(83, 22)
        Me.txtGfW断面常時2.TabIndex = 17
        Me.txtGfW断面常時2.Text = "18.00"
        '
        'txtGfH断面常時2
        '
        Me.txtGfH断面常時2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfH断面常時2.Location = New System.Drawing.Point(194, 140)
        Me.txtGfH断面常時2.Name = "txtGfH断面常時2"
        Me.txtGfH断面常時2.Size = New System.Drawing.Size(83, 22)
        Me.txtGfH断面常時2.TabIndex = 13
        Me.txtGfH断面常時2.Text = "10.00"
        '
        'txtGfJ断面常時2
        '
        Me.txtGfJ断面常時2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfJ断面常時2.Location = New System.Drawing.Point(194, 112)
        Me.txtGfJ断面常時2.Name = "txtGfJ断面常時2"
        Me.txtGfJ断面常時2.Size = New System.Drawing.Size(83, 22)
        Me.txtGfJ断面常時2.TabIndex = 9
        Me.txtGfJ断面常時2.Text = "18.00"
        '
        'txtGfF使用性
        '
        Me.txtGfF使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfF使用性.Location = New System.Drawing.Point(372, 257)
        Me.txtGfF使用性.Name = "txtGfF使用性"
        Me.txtGfF使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfF使用性.TabIndex = 28
        Me.txtGfF使用性.Text = "10.00"
        '
        'txtGfF断面地震
        '
        Me.txtGfF断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfF断面地震.Location = New System.Drawing.Point(283, 257)
        Me.txtGfF断面地震.Name = "txtGfF断面地震"
        Me.txtGfF断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfF断面地震.TabIndex = 27
        Me.txtGfF断面地震.Text = "10.00"
        '
        'txtGfF断面常時
        '
        Me.txtGfF断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfF断面常時.Location = New System.Drawing.Point(105, 257)
        Me.txtGfF断面常時.Name = "txtGfF断面常時"
        Me.txtGfF断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfF断面常時.TabIndex = 25
        Me.txtGfF断面常時.Text = "10.00"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(12, 260)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(52, 15)
        Me.Label272.TabIndex = 82
        Me.Label272.Text = "静水圧"
        '
        'txtGfDf使用性
        '
        Me.txtGfDf使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDf使用性.Location = New System.Drawing.Point(372, 316)
        Me.txtGfDf使用性.Name = "txtGfDf使用性"
        Me.txtGfDf使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDf使用性.TabIndex = 36
        Me.txtGfDf使用性.Text = "10.00"
        '
        'txtGfDf断面地震
        '
        Me.txtGfDf断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDf断面地震.Location = New System.Drawing.Point(283, 316)
        Me.txtGfDf断面地震.Name = "txtGfDf断面地震"
        Me.txtGfDf断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDf断面地震.TabIndex = 35
        Me.txtGfDf断面地震.Text = "10.00"
        '
        'txtGfDf断面常時
        '
        Me.txtGfDf断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDf断面常時.Location = New System.Drawing.Point(105, 316)
        Me.txtGfDf断面常時.Name = "txtGfDf断面常時"
        Me.txtGfDf断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDf断面常時.TabIndex = 33
        Me.txtGfDf断面常時.Text = "10.00"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(12, 319)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(82, 15)
        Me.Label85.TabIndex = 78
        Me.Label85.Text = "前壁摩擦力"
        '
        'txtGfDv使用性
        '
        Me.txtGfDv使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDv使用性.Location = New System.Drawing.Point(372, 288)
        Me.txtGfDv使用性.Name = "txtGfDv使用性"
        Me.txtGfDv使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDv使用性.TabIndex = 32
        Me.txtGfDv使用性.Text = "10.00"
        '
        'txtGfDv断面地震
        '
        Me.txtGfDv断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDv断面地震.Location = New System.Drawing.Point(283, 288)
        Me.txtGfDv断面地震.Name = "txtGfDv断面地震"
        Me.txtGfDv断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDv断面地震.TabIndex = 31
        Me.txtGfDv断面地震.Text = "10.00"
        '
        'txtGfDv断面常時
        '
        Me.txtGfDv断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDv断面常時.Location = New System.Drawing.Point(105, 288)
        Me.txtGfDv断面常時.Name = "txtGfDv断面常時"
        Me.txtGfDv断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDv断面常時.TabIndex = 29
        Me.txtGfDv断面常時.Text = "10.00"
        '
        'txtGfDs使用性
        '
        Me.txtGfDs使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDs使用性.Location = New System.Drawing.Point(372, 226)
        Me.txtGfDs使用性.Name = "txtGfDs使用性"
        Me.txtGfDs使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDs使用性.TabIndex = 24
        Me.txtGfDs使用性.Text = "18.00"
        '
        'txtGfDs断面地震
        '
        Me.txtGfDs断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfDs断面地震.Location = New System.Drawing.Point(283, 226)
        Me.txtGfDs断面地震.Name = "txtGfDs断面地震"
        Me.txtGfDs断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfDs断面地震.TabIndex = 23
        Me.txtGfDs断面地震.Text = "18.00"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(12, 291)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(67, 15)
        Me.Label81.TabIndex = 71
        Me.Label81.Text = "背面土圧"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(12, 229)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(52, 15)
        Me.Label82.TabIndex = 70
        Me.Label82.Text = "動水圧"
        '
        'txtGfK使用性
        '
        Me.txtGfK使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfK使用性.Location = New System.Drawing.Point(372, 197)
        Me.txtGfK使用性.Name = "txtGfK使用性"
        Me.txtGfK使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfK使用性.TabIndex = 22
        Me.txtGfK使用性.Text = "10.00"
        '
        'txtGfK断面常時
        '
        Me.txtGfK断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfK断面常時.Location = New System.Drawing.Point(105, 197)
        Me.txtGfK断面常時.Name = "txtGfK断面常時"
        Me.txtGfK断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfK断面常時.TabIndex = 20
        Me.txtGfK断面常時.Text = "10.00"
        '
        'txtGfW使用性
        '
        Me.txtGfW使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfW使用性.Location = New System.Drawing.Point(372, 169)
        Me.txtGfW使用性.Name = "txtGfW使用性"
        Me.txtGfW使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfW使用性.TabIndex = 19
        Me.txtGfW使用性.Text = "18.00"
        '
        'txtGfW断面地震
        '
        Me.txtGfW断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfW断面地震.Location = New System.Drawing.Point(283, 169)
        Me.txtGfW断面地震.Name = "txtGfW断面地震"
        Me.txtGfW断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfW断面地震.TabIndex = 18
        Me.txtGfW断面地震.Text = "18.00"
        '
        'txtGfW断面常時
        '
        Me.txtGfW断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfW断面常時.Location = New System.Drawing.Point(105, 169)
        Me.txtGfW断面常時.Name = "txtGfW断面常時"
        Me.txtGfW断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfW断面常時.TabIndex = 16
        Me.txtGfW断面常時.Text = "18.00"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(12, 200)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(61, 15)
        Me.Label83.TabIndex = 63
        Me.Label83.Text = "けん引力"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(12, 172)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(67, 15)
        Me.Label84.TabIndex = 62
        Me.Label84.Text = "上載荷重"
        '
        'txtGfH使用性
        '
        Me.txtGfH使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfH使用性.Location = New System.Drawing.Point(372, 140)
        Me.txtGfH使用性.Name = "txtGfH使用性"
        Me.txtGfH使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfH使用性.TabIndex = 15
        Me.txtGfH使用性.Text = "10.00"
        '
        'txtGfH断面地震
        '
        Me.txtGfH断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfH断面地震.Location = New System.Drawing.Point(283, 140)
        Me.txtGfH断面地震.Name = "txtGfH断面地震"
        Me.txtGfH断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfH断面地震.TabIndex = 14
        Me.txtGfH断面地震.Text = "10.00"
        '
        'txtGfH断面常時
        '
        Me.txtGfH断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfH断面常時.Location = New System.Drawing.Point(105, 140)
        Me.txtGfH断面常時.Name = "txtGfH断面常時"
        Me.txtGfH断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfH断面常時.TabIndex = 12
        Me.txtGfH断面常時.Text = "10.00"
        '
        'txtGfJ使用性
        '
        Me.txtGfJ使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfJ使用性.Location = New System.Drawing.Point(372, 112)
        Me.txtGfJ使用性.Name = "txtGfJ使用性"
        Me.txtGfJ使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfJ使用性.TabIndex = 11
        Me.txtGfJ使用性.Text = "18.00"
        '
        'txtGfJ断面地震
        '
        Me.txtGfJ断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfJ断面地震.Location = New System.Drawing.Point(283, 112)
        Me.txtGfJ断面地震.Name = "txtGfJ断面地震"
        Me.txtGfJ断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfJ断面地震.TabIndex = 10
        Me.txtGfJ断面地震.Text = "18.00"
        '
        'txtGfJ断面常時
        '
        Me.txtGfJ断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfJ断面常時.Location = New System.Drawing.Point(105, 112)
        Me.txtGfJ断面常時.Name = "txtGfJ断面常時"
        Me.txtGfJ断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfJ断面常時.TabIndex = 8
        Me.txtGfJ断面常時.Text = "18.00"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(12, 143)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(67, 15)
        Me.Label79.TabIndex = 55
        Me.Label79.Text = "底版反力"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(12, 115)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(37, 15)
        Me.Label80.TabIndex = 54
        Me.Label80.Text = "自重"
        '
        'txtGfS使用性
        '
        Me.txtGfS使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfS使用性.Location = New System.Drawing.Point(372, 83)
        Me.txtGfS使用性.Name = "txtGfS使用性"
        Me.txtGfS使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfS使用性.TabIndex = 7
        Me.txtGfS使用性.Text = "10.00"
        '
        'txtGfS断面地震
        '
        Me.txtGfS断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfS断面地震.Location = New System.Drawing.Point(283, 83)
        Me.txtGfS断面地震.Name = "txtGfS断面地震"
        Me.txtGfS断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfS断面地震.TabIndex = 6
        Me.txtGfS断面地震.Text = "10.00"
        '
        'txtGfS断面常時
        '
        Me.txtGfS断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfS断面常時.Location = New System.Drawing.Point(105, 83)
        Me.txtGfS断面常時.Name = "txtGfS断面常時"
        Me.txtGfS断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfS断面常時.TabIndex = 4
        Me.txtGfS断面常時.Text = "10.00"
        '
        'txtGfD使用性
        '
        Me.txtGfD使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfD使用性.Location = New System.Drawing.Point(372, 55)
        Me.txtGfD使用性.Name = "txtGfD使用性"
        Me.txtGfD使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGfD使用性.TabIndex = 3
        Me.txtGfD使用性.Text = "18.00"
        '
        'txtGfD断面地震
        '
        Me.txtGfD断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfD断面地震.Location = New System.Drawing.Point(283, 55)
        Me.txtGfD断面地震.Name = "txtGfD断面地震"
        Me.txtGfD断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGfD断面地震.TabIndex = 2
        Me.txtGfD断面地震.Text = "18.00"
        '
        'txtGfD断面常時
        '
        Me.txtGfD断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfD断面常時.Location = New System.Drawing.Point(105, 55)
        Me.txtGfD断面常時.Name = "txtGfD断面常時"
        Me.txtGfD断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGfD断面常時.TabIndex = 0
        Me.txtGfD断面常時.Text = "18.00"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(376, 28)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(52, 15)
        Me.Label70.TabIndex = 44
        Me.Label70.Text = "使用性"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(283, 27)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(67, 15)
        Me.Label71.TabIndex = 35
        Me.Label71.Text = "断面地震"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(159, 19)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(67, 15)
        Me.Label73.TabIndex = 13
        Me.Label73.Text = "断面常時"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(12, 86)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(67, 15)
        Me.Label74.TabIndex = 12
        Me.Label74.Text = "残留水圧"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(12, 58)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(37, 15)
        Me.Label78.TabIndex = 4
        Me.Label78.Text = "土圧"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.txtGmS使用性)
        Me.GroupBox18.Controls.Add(Me.txtGmS断面地震)
        Me.GroupBox18.Controls.Add(Me.txtGmS断面常時)
        Me.GroupBox18.Controls.Add(Me.txtGmC使用性)
        Me.GroupBox18.Controls.Add(Me.txtGmC断面地震)
        Me.GroupBox18.Controls.Add(Me.txtGmC断面常時)
        Me.GroupBox18.Controls.Add(Me.Label69)
        Me.GroupBox18.Controls.Add(Me.Label72)
        Me.GroupBox18.Controls.Add(Me.Label75)
        Me.GroupBox18.Controls.Add(Me.Label76)
        Me.GroupBox18.Controls.Add(Me.Label77)
        Me.GroupBox18.Location = New System.Drawing.Point(16, 7)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(381, 118)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "材料係数γm"
        '
        'txtGmS使用性
        '
        Me.txtGmS使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGmS使用性.Location = New System.Drawing.Point(283, 83)
        Me.txtGmS使用性.Name = "txtGmS使用性"
        Me.txtGmS使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGmS使用性.TabIndex = 53
        Me.txtGmS使用性.Text = "10.00"
        '
        'txtGmS断面地震
        '
        Me.txtGmS断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGmS断面地震.Location = New System.Drawing.Point(194, 83)
        Me.txtGmS断面地震.Name = "txtGmS断面地震"
        Me.txtGmS断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGmS断面地震.TabIndex = 52
        Me.txtGmS断面地震.Text = "10.00"
        '
        'txtGmS断面常時
        '
        Me.txtGmS断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGmS断面常時.Location = New System.Drawing.Point(105, 83)
        Me.txtGmS断面常時.Name = "txtGmS断面常時"
        Me.txtGmS断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGmS断面常時.TabIndex = 51
        Me.txtGmS断面常時.Text = "10.00"
        '
        'txtGmC使用性
        '
        Me.txtGmC使用性.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGmC使用性.Location = New System.Drawing.Point(283, 55)
        Me.txtGmC使用性.Name = "txtGmC使用性"
        Me.txtGmC使用性.Size = New System.Drawing.Size(83, 22)
        Me.txtGmC使用性.TabIndex = 50
        Me.txtGmC使用性.Text = "1.00"
        '
        'txtGmC断面地震
        '
        Me.txtGmC断面地震.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGmC断面地震.Location = New System.Drawing.Point(194, 55)
        Me.txtGmC断面地震.Name = "txtGmC断面地震"
        Me.txtGmC断面地震.Size = New System.Drawing.Size(83, 22)
        Me.txtGmC断面地震.TabIndex = 49
        Me.txtGmC断面地震.Text = "1.00"
        '
        'txtGmC断面常時
        '
        Me.txtGmC断面常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGmC断面常時.Location = New System.Drawing.Point(105, 55)
        Me.txtGmC断面常時.Name = "txtGmC断面常時"
        Me.txtGmC断面常時.Size = New System.Drawing.Size(83, 22)
        Me.txtGmC断面常時.TabIndex = 48
        Me.txtGmC断面常時.Text = "1.30"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(287, 28)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 15)
        Me.Label69.TabIndex = 44
        Me.Label69.Text = "使用性"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(194, 27)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(67, 15)
        Me.Label72.TabIndex = 35
        Me.Label72.Text = "断面地震"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(102, 27)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(67, 15)
        Me.Label75.TabIndex = 13
        Me.Label75.Text = "断面常時"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(12, 86)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 15)
        Me.Label76.TabIndex = 12
        Me.Label76.Text = "γs 鉄筋"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(12, 58)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(84, 15)
        Me.Label77.TabIndex = 4
        Me.Label77.Text = "γc ｺﾝｸﾘｰﾄ"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Radio設計基準仕様1)
    End Sub

End Class
