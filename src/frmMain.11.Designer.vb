Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ： 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label619.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label619.Name = "Label619"
        Label619.Size = New System.Drawing.Size(99, 15)
        Label619.TabIndex = 391
        Label619.Text = "σsa (N/mm2)"
        Label620.AutoSize = True
        Label620.Location = New System.Drawing.Point(3, 4)
        Label620.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label620.Name = "Label620"
        Label620.Size = New System.Drawing.Size(82, 15)
        Label620.TabIndex = 20
        Label620.Text = "許容応力度"
        Panel247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel247.Controls.Add(Label594)
        Panel247.Controls.Add(Label621)
        Panel247.Location = New System.Drawing.Point(119, 165)
        Panel247.Margin = New System.Windows.Forms.Padding(4)
        Panel247.Name = "Panel247"
        Panel247.Size = New System.Drawing.Size(240, 24)
        Panel247.TabIndex = 391
        Label594.AutoSize = True
        Label594.Location = New System.Drawing.Point(145, 4)
        Label594.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label594.Name = "Label594"
        Label594.Size = New System.Drawing.Size(54, 15)
        Label594.TabIndex = 392
        Label594.Text = "  (cm2)"
        Label621.AutoSize = True
        Label621.Location = New System.Drawing.Point(3, 4)
        Label621.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label621.Name = "Label621"
        Label621.Size = New System.Drawing.Size(90, 15)
        Label621.TabIndex = 20
        Label621.Text = "As' = T/σsa"
        Panel248.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel248.Controls.Add(Label622)
        Panel248.Controls.Add(Label623)
        Panel248.Location = New System.Drawing.Point(119, 188)
        Panel248.Margin = New System.Windows.Forms.Padding(4)
        Panel248.Name = "Panel248"
        Panel248.Size = New System.Drawing.Size(240, 24)
        Panel248.TabIndex = 392
        Label622.AutoSize = True
        Label622.Location = New System.Drawing.Point(145, 4)
        Label622.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label622.Name = "Label622"
        Label622.Size = New System.Drawing.Size(42, 15)
        Label622.TabIndex = 391
        Label622.Text = "  (列)"
        Label623.AutoSize = True
        Label623.Location = New System.Drawing.Point(3, 4)
        Label623.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label623.Name = "Label623"
        Label623.Size = New System.Drawing.Size(37, 15)
        Label623.TabIndex = 20
        Label623.Text = "列数"
        Panel249.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel249.Controls.Add(Label624)
        Panel249.Controls.Add(Label625)
        Panel249.Location = New System.Drawing.Point(119, 211)
        Panel249.Margin = New System.Windows.Forms.Padding(4)
        Panel249.Name = "Panel249"
        Panel249.Size = New System.Drawing.Size(240, 24)
        Panel249.TabIndex = 393
        Label624.AutoSize = True
        Label624.Location = New System.Drawing.Point(145, 4)
        Label624.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label624.Name = "Label624"
        Label624.Size = New System.Drawing.Size(57, 15)
        Label624.TabIndex = 391
        Label624.Text = "  (本数)"
        Label625.AutoSize = True
        Label625.Location = New System.Drawing.Point(3, 4)
        Label625.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label625.Name = "Label625"
        Label625.Size = New System.Drawing.Size(37, 15)
        Label625.TabIndex = 20
        Label625.Text = "本数"
        Panel250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel250.Controls.Add(Label595)
        Panel250.Controls.Add(Label626)
        Panel250.Location = New System.Drawing.Point(119, 234)
        Panel250.Margin = New System.Windows.Forms.Padding(4)
        Panel250.Name = "Panel250"
        Panel250.Size = New System.Drawing.Size(240, 24)
        Panel250.TabIndex = 394
        Label595.AutoSize = True
        Label595.Location = New System.Drawing.Point(145, 4)
        Label595.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label595.Name = "Label595"
        Label595.Size = New System.Drawing.Size(54, 15)
        Label595.TabIndex = 392
        Label595.Text = "  (cm2)"
        Label626.AutoSize = True
        Label626.Location = New System.Drawing.Point(3, 4)
        Label626.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label626.Name = "Label626"
        Label626.Size = New System.Drawing.Size(52, 15)
        Label626.TabIndex = 20
        Label626.Text = "鉄筋量"
        Panel251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel251.Controls.Add(Label627)
        Panel251.Controls.Add(Label628)
        Panel251.Location = New System.Drawing.Point(119, 257)
        Panel251.Margin = New System.Windows.Forms.Padding(4)
        Panel251.Name = "Panel251"
        Panel251.Size = New System.Drawing.Size(240, 24)
        Panel251.TabIndex = 395
        Label627.AutoSize = True
        Label627.Location = New System.Drawing.Point(145, 4)
        Label627.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label627.Name = "Label627"
        Label627.Size = New System.Drawing.Size(75, 15)
        Label627.TabIndex = 391
        Label627.Text = "  (N/mm2)"
        Label628.AutoSize = True
        Label628.Location = New System.Drawing.Point(3, 4)
        Label628.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label628.Name = "Label628"
        Label628.Size = New System.Drawing.Size(80, 15)
        Label628.TabIndex = 20
        Label628.Text = "σs = T/As"
        Panel252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel252.Controls.Add(Label629)
        Panel252.Controls.Add(Label630)
        Panel252.Location = New System.Drawing.Point(119, 280)
        Panel252.Margin = New System.Windows.Forms.Padding(4)
        Panel252.Name = "Panel252"
        Panel252.Size = New System.Drawing.Size(240, 24)
        Panel252.TabIndex = 396
        Label629.AutoSize = True
        Label629.Location = New System.Drawing.Point(120, 4)
        Label629.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label629.Name = "Label629"
        Label629.Size = New System.Drawing.Size(99, 15)
        Label629.TabIndex = 391
        Label629.Text = "σsa (N/mm2)"
        Label630.AutoSize = True
        Label630.Location = New System.Drawing.Point(3, 4)
        Label630.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label630.Name = "Label630"
        Label630.Size = New System.Drawing.Size(82, 15)
        Label630.TabIndex = 20
        Label630.Text = "許容応力度"
        '
        'Txtピッチ断1前壁と扶壁許容
        '
        Txtピッチ断1前壁と扶壁許容.Location = New System.Drawing.Point(358, 52)
        Txtピッチ断1前壁と扶壁許容.Name = "Txtピッチ断1前壁と扶壁許容"
        Txtピッチ断1前壁と扶壁許容.Size = New System.Drawing.Size(79, 22)
        Txtピッチ断1前壁と扶壁許容.TabIndex = 443
        '
        'TabControl模式図
        '
        TabControl模式図.Controls.Add(TabPage荷重模式図1)
        TabControl模式図.Controls.Add(TabPage荷重模式図2)
        TabControl模式図.Location = New System.Drawing.Point(1507, 570)
        TabControl模式図.Name = "TabControl模式図"
        TabControl模式図.SelectedIndex = 0
        TabControl模式図.Size = New System.Drawing.Size(217, 59)
        TabControl模式図.TabIndex = 6
        '
        'TabPage荷重模式図1
        '
        TabPage荷重模式図1.Controls.Add(Panel12)
        TabPage荷重模式図1.Controls.Add(PicMain)
        TabPage荷重模式図1.Location = New System.Drawing.Point(4, 25)
        TabPage荷重模式図1.Name = "TabPage荷重模式図1"
        TabPage荷重模式図1.Padding = New System.Windows.Forms.Padding(3)
        TabPage荷重模式図1.Size = New System.Drawing.Size(209, 30)
        TabPage荷重模式図1.TabIndex = 0
        TabPage荷重模式図1.Text = "荷重模式図(常時)"
        TabPage荷重模式図1.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Panel12.BackColor = System.Drawing.Color.Black
        Panel12.Controls.Add(Btn堤体全表示)
        Panel12.Controls.Add(CheckBox5)
        Panel12.Controls.Add(CheckBox4)
        Panel12.Controls.Add(CheckBox1)
        Panel12.Controls.Add(Btn全表示)
        Panel12.Controls.Add(Btn縮小)
        Panel12.Controls.Add(Btn拡大)
        Panel12.Location = New System.Drawing.Point(28, 462)
        Panel12.Margin = New System.Windows.Forms.Padding(4)
        Panel12.Name = "Panel12"
        Panel12.Size = New System.Drawing.Size(273, 24)
        Panel12.TabIndex = 86
        Panel12.Visible = False
        '
        'Btn堤体全表示
        '
        Btn堤体全表示.Image = CType(resources.GetObject("Btn堤体全表示.Image"), System.Drawing.Image)
        Btn堤体全表示.Location = New System.Drawing.Point(241, 0)
        Btn堤体全表示.Margin = New System.Windows.Forms.Padding(4)
        Btn堤体全表示.Name = "Btn堤体全表示"
        Btn堤体全表示.Size = New System.Drawing.Size(24, 24)
        Btn堤体全表示.TabIndex = 90
        Btn堤体全表示.TabStop = False
        Btn堤体全表示.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        CheckBox5.Appearance = System.Windows.Forms.Appearance.Button
        CheckBox5.Checked = True
        CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox5.Image = CType(resources.GetObject("CheckBox5.Image"), System.Drawing.Image)
        CheckBox5.Location = New System.Drawing.Point(212, 0)
        CheckBox5.Margin = New System.Windows.Forms.Padding(4)
        CheckBox5.Name = "CheckBox5"
        CheckBox5.Size = New System.Drawing.Size(24, 24)
        CheckBox5.TabIndex = 89
        CheckBox5.TabStop = False
        CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        CheckBox4.Appearance = System.Windows.Forms.Appearance.Button
        CheckBox4.Checked = True
        CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox4.Image = CType(resources.GetObject("CheckBox4.Image"), System.Drawing.Image)
        CheckBox4.Location = New System.Drawing.Point(188, 0)
        CheckBox4.Margin = New System.Windows.Forms.Padding(4)
        CheckBox4.Name = "CheckBox4"
        CheckBox4.Size = New System.Drawing.Size(24, 24)
        CheckBox4.TabIndex = 88
        CheckBox4.TabStop = False
        CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        CheckBox1.Checked = True
        CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        CheckBox1.Image = CType(resources.GetObject("CheckBox1.Image"), System.Drawing.Image)
        CheckBox1.Location = New System.Drawing.Point(164, 0)
        CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(24, 24)
        CheckBox1.TabIndex = 87
        CheckBox1.TabStop = False
        CheckBox1.UseVisualStyleBackColor = True
        '
        'Btn全表示
        '
        Btn全表示.Image = CType(resources.GetObject("Btn全表示.Image"), System.Drawing.Image)
        Btn全表示.Location = New System.Drawing.Point(135, 0)
        Btn全表示.Margin = New System.Windows.Forms.Padding(4)
        Btn全表示.Name = "Btn全表示"
        Btn全表示.Size = New System.Drawing.Size(24, 24)
        Btn全表示.TabIndex = 75
        Btn全表示.TabStop = False
        Btn全表示.UseVisualStyleBackColor = True
        '
        'Btn縮小
        '
        Btn縮小.BackColor = System.Drawing.Color.Black
        Btn縮小.ForeColor = System.Drawing.SystemColors.ControlText
        Btn縮小.Image = CType(resources.GetObject("Btn縮小.Image"), System.Drawing.Image)
        Btn縮小.Location = New System.Drawing.Point(110, 0)
        Btn縮小.Margin = New System.Windows.Forms.Padding(4)
        Btn縮小.Name = "Btn縮小"
        Btn縮小.Size = New System.Drawing.Size(24, 24)
        Btn縮小.TabIndex = 74
        Btn縮小.TabStop = False
        Btn縮小.UseVisualStyleBackColor = False
        '
        'Btn拡大
        '
        Btn拡大.Image = CType(resources.GetObject("Btn拡大.Image"), System.Drawing.Image)
        Btn拡大.Location = New System.Drawing.Point(85, 0)
        Btn拡大.Margin = New System.Windows.Forms.Padding(4)
        Btn拡大.Name = "Btn拡大"
        Btn拡大.Size = New System.Drawing.Size(24, 24)
        Btn拡大.TabIndex = 73
        Btn拡大.TabStop = False
        Btn拡大.UseVisualStyleBackColor = True
        '
        'PicMain
        '
        PicMain.BackColor = System.Drawing.Color.Black
        PicMain.Location = New System.Drawing.Point(16, 16)
        PicMain.Name = "PicMain"
        PicMain.Size = New System.Drawing.Size(900, 500)
        PicMain.TabIndex = 0
        PicMain.TabStop = False
        '
        'TabPage荷重模式図2
        '
        TabPage荷重模式図2.Location = New System.Drawing.Point(4, 22)
        TabPage荷重模式図2.Name = "TabPage荷重模式図2"
        TabPage荷重模式図2.Padding = New System.Windows.Forms.Padding(3)
        TabPage荷重模式図2.Size = New System.Drawing.Size(209, 33)
        TabPage荷重模式図2.TabIndex = 1
        TabPage荷重模式図2.Text = "荷重模式図(地震時)"
        TabPage荷重模式図2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ファイルFToolStripMenuItem, データ入力IToolStripMenuItem, 計算CToolStripMenuItem, ヘルプHToolStripMenuItem})
        MenuStrip1.Location = New System.Drawing.Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New System.Drawing.Size(2000, 24)
        MenuStrip1.TabIndex = 8
        MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem1, 新規作成NToolStripMenuItem, 開くOToolStripMenuItem, 上書き保存SToolStripMenuItem, 名前を付けて保存AToolStripMenuItem, 帳票印刷PToolStripMenuItem, ToolStripMenuItem2, MenuItem_RecentFile01, MenuItem_RecentFile02, MenuItem_RecentFile03, MenuItem_RecentFile04, MenuItem_RecentFile05, ToolStripMenuItem3, 終了XToolStripMenuItem})
        ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        ファイルFToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        'ToolStripMenuItem1
        '
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New System.Drawing.Size(183, 6)
        '
        '新規作成NToolStripMenuItem
        '
        新規作成NToolStripMenuItem.Name = "新規作成NToolStripMenuItem"
        新規作成NToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        新規作成NToolStripMenuItem.Text = "新規作成(&N)"
        '
        '開くOToolStripMenuItem
        '
        開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        開くOToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        開くOToolStripMenuItem.Text = "開く(&O)..."
        '
        '上書き保存SToolStripMenuItem
        '
        上書き保存SToolStripMenuItem.Name = "上書き保存SToolStripMenuItem"
        上書き保存SToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        上書き保存SToolStripMenuItem.Text = "上書き保存(&S)"
        '
        '名前を付けて保存AToolStripMenuItem
        '
        名前を付けて保存AToolStripMenuItem.Name = "名前を付けて保存AToolStripMenuItem"
        名前を付けて保存AToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        名前を付けて保存AToolStripMenuItem.Text = "名前を付けて保存(&A)..."
        '
        '帳票印刷PToolStripMenuItem
        '
        帳票印刷PToolStripMenuItem.Name = "帳票印刷PToolStripMenuItem"
        帳票印刷PToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        帳票印刷PToolStripMenuItem.Text = "帳票印刷(&P)..."
        '
        'ToolStripMenuItem2
        '
        ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        ToolStripMenuItem2.Size = New System.Drawing.Size(183, 6)
        '
        'MenuItem_RecentFile01
        '
        MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        MenuItem_RecentFile01.Size = New System.Drawing.Size(186, 22)
        MenuItem_RecentFile01.Text = "RecentFile"
        '
        'MenuItem_RecentFile02
        '
        MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        MenuItem_RecentFile02.Size = New System.Drawing.Size(186, 22)
        MenuItem_RecentFile02.Text = "RecentFile"
        '
        'MenuItem_RecentFile03
        '
        MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        MenuItem_RecentFile03.Size = New System.Drawing.Size(186, 22)
        MenuItem_RecentFile03.Text = "RecentFile"
        '
        'MenuItem_RecentFile04
        '
        MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        MenuItem_RecentFile04.Size = New System.Drawing.Size(186, 22)
        MenuItem_RecentFile04.Text = "RecentFile"
        '
        'MenuItem_RecentFile05
        '
        MenuItem_RecentFile05.Name = "MenuItem_RecentFile05"
        MenuItem_RecentFile05.Size = New System.Drawing.Size(186, 22)
        MenuItem_RecentFile05.Text = "RecentFile"
        '
        'ToolStripMenuItem3
        '
        ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        ToolStripMenuItem3.Size = New System.Drawing.Size(183, 6)
        '
        '終了XToolStripMenuItem
        '
        終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        終了XToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        終了XToolStripMenuItem.Text = "終了(&X)"
        '
        'データ入力IToolStripMenuItem
        '
        データ入力IToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {設計条件ToolStripMenuItem, 形状ToolStripMenuItem, 荷重ToolStripMenuItem, 検討位置ToolStripMenuItem, 吊筋ToolStripMenuItem, 鉄筋設計ToolStripMenuItem, 模式図ToolStripMenuItem})
        データ入力IToolStripMenuItem.Name = "データ入力IToolStripMenuItem"
        データ入力IToolStripMenuItem.Size = New System.Drawing.Size(80, 20)
        データ入力IToolStripMenuItem.Text = "データ入力(&I)"
        '
        '設計条件ToolStripMenuItem
        '
        設計条件ToolStripMenuItem.Name = "設計条件ToolStripMenuItem"
        設計条件ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        設計条件ToolStripMenuItem.Text = "設計条件"
        '
        '形状ToolStripMenuItem
        '
        形状ToolStripMenuItem.Name = "形状ToolStripMenuItem"
        形状ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        形状ToolStripMenuItem.Text = "形状"
        '
        '荷重ToolStripMenuItem
        '
        荷重ToolStripMenuItem.Name = "荷重ToolStripMenuItem"
        荷重ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        荷重ToolStripMenuItem.Text = "荷重"
        '
        '検討位置ToolStripMenuItem
        '
        検討位置ToolStripMenuItem.Name = "検討位置ToolStripMenuItem"
        検討位置ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        検討位置ToolStripMenuItem.Text = "検討位置"
        '
        '吊筋ToolStripMenuItem
        '
        吊筋ToolStripMenuItem.Name = "吊筋ToolStripMenuItem"
        吊筋ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        吊筋ToolStripMenuItem.Text = "吊筋"
        '
        '鉄筋設計ToolStripMenuItem
        '
        鉄筋設計ToolStripMenuItem.Name = "鉄筋設計ToolStripMenuItem"
        鉄筋設計ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        鉄筋設計ToolStripMenuItem.Text = "鉄筋設計"
        '
        '模式図ToolStripMenuItem
        '
        模式図ToolStripMenuItem.Name = "模式図ToolStripMenuItem"
        模式図ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        模式図ToolStripMenuItem.Text = "模式図"
        '
        '計算CToolStripMenuItem
        '
        計算CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {計算帳票作成ToolStripMenuItem})
        計算CToolStripMenuItem.Name = "計算CToolStripMenuItem"
        計算CToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        計算CToolStripMenuItem.Text = "計算(&C)"
        '
        '計算帳票作成ToolStripMenuItem
        '
        計算帳票作成ToolStripMenuItem.Name = "計算帳票作成ToolStripMenuItem"
        計算帳票作成ToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        計算帳票作成ToolStripMenuItem.Text = "計算/帳票作成"
        '
        'ヘルプHToolStripMenuItem
        '
        ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ヘルプToolStripMenuItem, よくあるご質問ToolStripMenuItem, ToolStripMenuItem4, バージョン情報AToolStripMenuItem, ToolStripMenuItem5, ライセンス認証ユーザーページToolStripMenuItem, ToolStripMenuItem6, 最新バージョンの確認ToolStripMenuItem, 起動時に最新バージョンをチェックToolStripMenuItem})
        ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'ヘルプToolStripMenuItem
        '
        ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        ヘルプToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        ヘルプToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'よくあるご質問ToolStripMenuItem
        '
        よくあるご質問ToolStripMenuItem.Name = "よくあるご質問ToolStripMenuItem"
        よくあるご質問ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        よくあるご質問ToolStripMenuItem.Text = "よくあるご質問(FAQ)"
        '
        'ToolStripMenuItem4
        '
        ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        ToolStripMenuItem4.Size = New System.Drawing.Size(226, 6)
        '
        'バージョン情報AToolStripMenuItem
        '
        バージョン情報AToolStripMenuItem.Name = "バージョン情報AToolStripMenuItem"
        バージョン情報AToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        バージョン情報AToolStripMenuItem.Text = "バージョン情報"
        '
        'ToolStripMenuItem5
        '
        ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        ToolStripMenuItem5.Size = New System.Drawing.Size(226, 6)
        '
        'ライセンス認証ユーザーページToolStripMenuItem
        '
        ライセンス認証ユーザーページToolStripMenuItem.Name = "ライセンス認証ユーザーページToolStripMenuItem"
        ライセンス認証ユーザーページToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        ライセンス認証ユーザーページToolStripMenuItem.Text = "ライセンス認証ユーザーページ"
        '
        'ToolStripMenuItem6
        '
        ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        ToolStripMenuItem6.Size = New System.Drawing.Size(229, 22)
        ToolStripMenuItem6.Text = "更新履歴の確認"
        '
        '最新バージョンの確認ToolStripMenuItem
        '
        最新バージョンの確認ToolStripMenuItem.Name = "最新バージョンの確認ToolStripMenuItem"
        最新バージョンの確認ToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        最新バージョンの確認ToolStripMenuItem.Text = "最新バージョンの確認"
        '
        '起動時に最新バージョンをチェックToolStripMenuItem
        '
        起動時に最新バージョンをチェックToolStripMenuItem.Name = "起動時に最新バージョンをチェックToolStripMenuItem"
        起動時に最新バージョンをチェックToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        起動時に最新バージョンをチェックToolStripMenuItem.Text = "起動時に最新バージョンをチェック"
        '
        'ToolStrip1
        '
        ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripButton1, ToolStripButton2, ToolStripSeparator1, ToolStripButton3, ToolStripButton4, ToolStripButton5, ToolStripSeparator2, ToolStripButton6})
        ToolStrip1.Location = New System.Drawing.Point(0, 24)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Size = New System.Drawing.Size(2000, 25)
        ToolStrip1.TabIndex = 9
        ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton1.Name = "ToolStripButton1"
        ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        ToolStripButton1.Text = "ToolStripButton1"
        ToolStripButton1.ToolTipText = "新規"
        '
        'ToolStripButton2
        '
        ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton2.Name = "ToolStripButton2"
        ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        ToolStripButton2.Text = "ToolStripButton2"
        ToolStripButton2.ToolTipText = "開く"
        '
        'ToolStripSeparator1
        '
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton3.Name = "ToolStripButton3"
        ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        ToolStripButton3.Text = "ToolStripButton3"
        ToolStripButton3.ToolTipText = "上書き保存"
        '
        'ToolStripButton4
        '
        ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton4.Name = "ToolStripButton4"
        ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        ToolStripButton4.Text = "ToolStripButton4"
        ToolStripButton4.ToolTipText = "計算"
        '
        'ToolStripButton5
        '
        ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton5.Name = "ToolStripButton5"
        ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        ToolStripButton5.Text = "ToolStripButton5"
        ToolStripButton5.ToolTipText = "帳票印刷"
        '
        'ToolStripSeparator2
        '
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton6.Name = "ToolStripButton6"
        ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        ToolStripButton6.Text = "ﾍﾙﾌﾟ"
        '
        'ToolStrip2
        '
        ToolStrip2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripButton設計, ToolStripButton形状, ToolStripButton荷重, ToolStripButton検討位置, ToolStripButton吊筋, ToolStripButton鉄筋設計, ToolStripButton模式図})
        ToolStrip2.Location = New System.Drawing.Point(0, 49)
        ToolStrip2.Name = "ToolStrip2"
        ToolStrip2.Size = New System.Drawing.Size(2000, 41)
        ToolStrip2.TabIndex = 10
        ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton設計
        '
        ToolStripButton設計.AutoSize = False
        ToolStripButton設計.CheckOnClick = True
        ToolStripButton設計.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ToolStripButton設計.Image = CType(resources.GetObject("ToolStripButton設計.Image"), System.Drawing.Image)
        ToolStripButton設計.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripButton設計.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton設計.Name = "ToolStripButton設計"
        ToolStripButton設計.Size = New System.Drawing.Size(64, 38)
        ToolStripButton設計.Text = "設計条件"
        ToolStripButton設計.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton形状
        '
        ToolStripButton形状.AutoSize = False
        ToolStripButton形状.Image = CType(resources.GetObject("ToolStripButton形状.Image"), System.Drawing.Image)
        ToolStripButton形状.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripButton形状.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton形状.Name = "ToolStripButton形状"
        ToolStripButton形状.Size = New System.Drawing.Size(64, 38)
        ToolStripButton形状.Text = "形状"
        ToolStripButton形状.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton荷重
        '
        ToolStripButton荷重.AutoSize = False
        ToolStripButton荷重.Image = CType(resources.GetObject("ToolStripButton荷重.Image"), System.Drawing.Image)
        ToolStripButton荷重.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripButton荷重.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton荷重.Name = "ToolStripButton荷重"
        ToolStripButton荷重.Size = New System.Drawing.Size(64, 38)
        ToolStripButton荷重.Text = "荷重"
        ToolStripButton荷重.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton検討位置
        '
        ToolStripButton検討位置.AutoSize = False
        ToolStripButton検討位置.Image = CType(resources.GetObject("ToolStripButton検討位置.Image"), System.Drawing.Image)
        ToolStripButton検討位置.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripButton検討位置.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton検討位置.Name = "ToolStripButton検討位置"
        ToolStripButton検討位置.Size = New System.Drawing.Size(64, 38)
        ToolStripButton検討位置.Text = "検討位置"
        ToolStripButton検討位置.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton吊筋
        '
        ToolStripButton吊筋.AutoSize = False
        ToolStripButton吊筋.Image = CType(resources.GetObject("ToolStripButton吊筋.Image"), System.Drawing.Image)
        ToolStripButton吊筋.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripButton吊筋.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton吊筋.Name = "ToolStripButton吊筋"
        ToolStripButton吊筋.Size = New System.Drawing.Size(64, 38)
        ToolStripButton吊筋.Text = "吊筋"
        ToolStripButton吊筋.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton鉄筋設計
        '
        ToolStripButton鉄筋設計.AutoSize = False
        ToolStripButton鉄筋設計.Image = CType(resources.GetObject("ToolStripButton鉄筋設計.Image"), System.Drawing.Image)
        ToolStripButton鉄筋設計.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripButton鉄筋設計.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton鉄筋設計.Name = "ToolStripButton鉄筋設計"
        ToolStripButton鉄筋設計.Size = New System.Drawing.Size(64, 38)
        ToolStripButton鉄筋設計.Text = "鉄筋設計"
        ToolStripButton鉄筋設計.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton模式図
        '
        ToolStripButton模式図.AutoSize = False
        ToolStripButton模式図.Image = CType(resources.GetObject("ToolStripButton模式図.Image"), System.Drawing.Image)
        ToolStripButton模式図.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        ToolStripButton模式図.ImageTransparentColor = System.Drawing.Color.Magenta
        ToolStripButton模式図.Name = "ToolStripButton模式図"
        ToolStripButton模式図.Size = New System.Drawing.Size(64, 38)
        ToolStripButton模式図.Text = "模式図"
        ToolStripButton模式図.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabControl検討位置
        '
        TabControl検討位置.Controls.Add(TabPage検討位置)
        TabControl検討位置.Location = New System.Drawing.Point(1619, 213)
        TabControl検討位置.Name = "TabControl検討位置"
        TabControl検討位置.SelectedIndex = 0
        TabControl検討位置.Size = New System.Drawing.Size(271, 56)
        TabControl検討位置.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        TabControl検討位置.TabIndex = 11
        '
        'TabPage検討位置
        '
        TabPage検討位置.BackColor = System.Drawing.SystemColors.ButtonFace
        TabPage検討位置.Controls.Add(GroupBox33)
        TabPage検討位置.Controls.Add(GroupBox32)
        TabPage検討位置.Controls.Add(GroupBox扶壁かぶり二段配筋間隔の換算)
        TabPage検討位置.Controls.Add(GroupBox30)
        TabPage検討位置.Controls.Add(GroupBox29)
        TabPage検討位置.Controls.Add(GroupBox28)
        TabPage検討位置.Controls.Add(GroupBox27)
        TabPage検討位置.Controls.Add(GroupBox25)
        TabPage検討位置.Controls.Add(Group前壁検討位置)
        TabPage検討位置.Controls.Add(Pic検討位置)
        TabPage検討位置.Controls.Add(GroupBox3)
        TabPage検討位置.Location = New System.Drawing.Point(4, 25)
        TabPage検討位置.Name = "TabPage検討位置"
        TabPage検討位置.Padding = New System.Windows.Forms.Padding(3)
        TabPage検討位置.Size = New System.Drawing.Size(263, 27)
        TabPage検討位置.TabIndex = 0
        TabPage検討位置.Text = "検討位置"
        '
        'GroupBox33
        '
        GroupBox33.Controls.Add(RadioFhkBe1)
        GroupBox33.Controls.Add(RadioFhkBe0)
        GroupBox33.Location = New System.Drawing.Point(603, 436)
        GroupBox33.Name = "GroupBox33"
        GroupBox33.Size = New System.Drawing.Size(243, 83)
        GroupBox33.TabIndex = 13
        GroupBox33.TabStop = False
        GroupBox33.Text = "扶壁有効幅(扶壁2枚時)"
        '
        'RadioFhkBe1
        '
        RadioFhkBe1.AutoSize = True
        RadioFhkBe1.Location = New System.Drawing.Point(18, 50)
        RadioFhkBe1.Name = "RadioFhkBe1"
        RadioFhkBe1.Size = New System.Drawing.Size(164, 19)
        RadioFhkBe1.TabIndex = 1
        RadioFhkBe1.TabStop = True
        RadioFhkBe1.Text = "両側にスラブがある場合"
        RadioFhkBe1.UseVisualStyleBackColor = True
        '
        'RadioFhkBe0
        '
        RadioFhkBe0.AutoSize = True
        RadioFhkBe0.Location = New System.Drawing.Point(18, 25)
        RadioFhkBe0.Name = "RadioFhkBe0"
        RadioFhkBe0.Size = New System.Drawing.Size(164, 19)
        RadioFhkBe0.TabIndex = 0
        RadioFhkBe0.TabStop = True
        RadioFhkBe0.Text = "片側にスラブがある場合"
        RadioFhkBe0.UseVisualStyleBackColor = True
        '
        'GroupBox32
        '
        GroupBox32.Controls.Add(RadioFGaiSw1)
        GroupBox32.Controls.Add(RadioFGaiSw0)
        GroupBox32.Location = New System.Drawing.Point(603, 340)
        GroupBox32.Name = "GroupBox32"
        GroupBox32.Size = New System.Drawing.Size(243, 83)
        GroupBox32.TabIndex = 12
        GroupBox32.TabStop = False
        GroupBox32.Text = "扶壁検討時外力"
        '
        'RadioFGaiSw1
        '
        RadioFGaiSw1.AutoSize = True
        RadioFGaiSw1.Location = New System.Drawing.Point(18, 50)
        RadioFGaiSw1.Name = "RadioFGaiSw1"
        RadioFGaiSw1.Size = New System.Drawing.Size(173, 19)
        RadioFGaiSw1.TabIndex = 1
        RadioFGaiSw1.TabStop = True
        RadioFGaiSw1.Text = "底版下面までを考慮する"
        RadioFGaiSw1.UseVisualStyleBackColor = True
        '
        'RadioFGaiSw0
        '
        RadioFGaiSw0.AutoSize = True
        RadioFGaiSw0.Location = New System.Drawing.Point(18, 25)
        RadioFGaiSw0.Name = "RadioFGaiSw0"
        RadioFGaiSw0.Size = New System.Drawing.Size(173, 19)
        RadioFGaiSw0.TabIndex = 0
        RadioFGaiSw0.TabStop = True
        RadioFGaiSw0.Text = "底版上面までを考慮する"
        RadioFGaiSw0.UseVisualStyleBackColor = True
        '
        'GroupBox扶壁かぶり二段配筋間隔の換算
        '
        GroupBox扶壁かぶり二段配筋間隔の換算.Controls.Add(RadioFhkDsw1)
        GroupBox扶壁かぶり二段配筋間隔の換算.Controls.Add(RadioFhkDsw0)
        GroupBox扶壁かぶり二段配筋間隔の換算.Location = New System.Drawing.Point(603, 245)
        GroupBox扶壁かぶり二段配筋間隔の換算.Name = "GroupBox扶壁かぶり二段配筋間隔の換算"
        GroupBox扶壁かぶり二段配筋間隔の換算.Size = New System.Drawing.Size(243, 79)
        GroupBox扶壁かぶり二段配筋間隔の換算.TabIndex = 11
        GroupBox扶壁かぶり二段配筋間隔の換算.TabStop = False
        GroupBox扶壁かぶり二段配筋間隔の換算.Text = "扶壁かぶり、二段配筋間隔の換算"
        '
        'RadioFhkDsw1
        '
        RadioFhkDsw1.AutoSize = True
        RadioFhkDsw1.Location = New System.Drawing.Point(18, 50)
        RadioFhkDsw1.Name = "RadioFhkDsw1"
        RadioFhkDsw1.Size = New System.Drawing.Size(136, 19)
        RadioFhkDsw1.TabIndex = 1
        RadioFhkDsw1.TabStop = True
        RadioFhkDsw1.Text = "傾斜角で換算する"
        RadioFhkDsw1.UseVisualStyleBackColor = True
        '
        'RadioFhkDsw0
        '
        RadioFhkDsw0.AutoSize = True
        RadioFhkDsw0.Location = New System.Drawing.Point(18, 25)
        RadioFhkDsw0.Name = "RadioFhkDsw0"
        RadioFhkDsw0.Size = New System.Drawing.Size(148, 19)
        RadioFhkDsw0.TabIndex = 0
        RadioFhkDsw0.TabStop = True
        RadioFhkDsw0.Text = "傾斜角で換算しない"
        RadioFhkDsw0.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        GroupBox30.Controls.Add(Label560)
        GroupBox30.Controls.Add(Radiofudsw1)
        GroupBox30.Controls.Add(Radiofudsw0)
        GroupBox30.Location = New System.Drawing.Point(603, 129)
        GroupBox30.Name = "GroupBox30"
        GroupBox30.Size = New System.Drawing.Size(243, 106)
        GroupBox30.TabIndex = 10
        GroupBox30.TabStop = False
        GroupBox30.Text = "ﾌｰﾁﾝｸﾞ有効高さ(傾き1:3超の場合)"
        '
        'Label560
        '
        Label560.AutoSize = True
        Label560.ForeColor = System.Drawing.Color.Blue
        Label560.Location = New System.Drawing.Point(19, 84)
        Label560.Name = "Label560"
        Label560.Size = New System.Drawing.Size(124, 15)
        Label560.TabIndex = 25
        Label560.Text = "※ﾌｰﾁﾝｸﾞ台形のみ"
        '
        'Radiofudsw1
        '
        Radiofudsw1.AutoSize = True
        Radiofudsw1.Location = New System.Drawing.Point(18, 62)
        Radiofudsw1.Name = "Radiofudsw1"
        Radiofudsw1.Size = New System.Drawing.Size(169, 19)
        Radiofudsw1.TabIndex = 1
        Radiofudsw1.TabStop = True
        Radiofudsw1.Text = "ﾌｰﾁﾝｸﾞ厚+ﾌｰﾁﾝｸﾞﾊﾝﾁ"
        Radiofudsw1.UseVisualStyleBackColor = True
        '
        'Radiofudsw0
        '
        Radiofudsw0.Location = New System.Drawing.Point(18, 21)
        Radiofudsw0.Name = "Radiofudsw0"
        Radiofudsw0.Size = New System.Drawing.Size(214, 38)
        Radiofudsw0.TabIndex = 0
        Radiofudsw0.TabStop = True
        Radiofudsw0.Text = "ﾌｰﾁﾝｸﾞ厚+ﾌｰﾁﾝｸﾞ先端からの距離/3"
        Radiofudsw0.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        GroupBox29.Controls.Add(RadioFcgSsw1)
        GroupBox29.Controls.Add(RadioFcgSsw0)
        GroupBox29.Location = New System.Drawing.Point(603, 12)
        GroupBox29.Name = "GroupBox29"
        GroupBox29.Size = New System.Drawing.Size(243, 100)
        GroupBox29.TabIndex = 9
        GroupBox29.TabStop = False
        GroupBox29.Text = "ﾌｰﾁﾝｸﾞせん断力の照査位置"
        '
        'RadioFcgSsw1
        '
        RadioFcgSsw1.Location = New System.Drawing.Point(18, 50)
        RadioFcgSsw1.Name = "RadioFcgSsw1"
        RadioFcgSsw1.Size = New System.Drawing.Size(214, 44)
        RadioFcgSsw1.TabIndex = 1
        RadioFcgSsw1.TabStop = True
        RadioFcgSsw1.Text = "付根位置より「フーチング高/2」離れた位置"
        RadioFcgSsw1.UseVisualStyleBackColor = True
        '
        'RadioFcgSsw0
        '
        RadioFcgSsw0.AutoSize = True
        RadioFcgSsw0.Location = New System.Drawing.Point(18, 25)
        RadioFcgSsw0.Name = "RadioFcgSsw0"
        RadioFcgSsw0.Size = New System.Drawing.Size(85, 19)
        RadioFcgSsw0.TabIndex = 0
        RadioFcgSsw0.TabStop = True
        RadioFcgSsw0.Text = "付根位置"
        RadioFcgSsw0.UseVisualStyleBackColor = True
        '
        'GroupBox28
        '
        GroupBox28.Controls.Add(Label153)
        GroupBox28.Controls.Add(txt検討扶壁Iti1)
        GroupBox28.Controls.Add(txt検討扶壁Iti0)
        GroupBox28.Controls.Add(Label155)
        GroupBox28.Controls.Add(Label156)
        GroupBox28.Controls.Add(Label157)
        GroupBox28.Location = New System.Drawing.Point(385, 380)
        GroupBox28.Name = "GroupBox28"
        GroupBox28.Size = New System.Drawing.Size(208, 139)
        GroupBox28.TabIndex = 8
        GroupBox28.TabStop = False
        GroupBox28.Text = "扶壁検討位置"
        '
        'Label153
        '
        Label153.AutoSize = True
        Label153.ForeColor = System.Drawing.Color.Blue
        Label153.Location = New System.Drawing.Point(17, 107)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(172, 15)
        Label153.TabIndex = 24
        Label153.Text = "※hf = 0.0は無条件に検討"
        '
        'txt検討扶壁Iti1
        '
        txt検討扶壁Iti1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt検討扶壁Iti1.Location = New System.Drawing.Point(109, 74)
        txt検討扶壁Iti1.Name = "txt検討扶壁Iti1"
        txt検討扶壁Iti1.Size = New System.Drawing.Size(66, 22)
        txt検討扶壁Iti1.TabIndex = 23
        txt検討扶壁Iti1.Text = "99.999"
        '
        'txt検討扶壁Iti0
        '
        txt検討扶壁Iti0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt検討扶壁Iti0.Location = New System.Drawing.Point(109, 49)
        txt検討扶壁Iti0.Name = "txt検討扶壁Iti0"
        txt検討扶壁Iti0.Size = New System.Drawing.Size(66, 22)
        txt検討扶壁Iti0.TabIndex = 22
        txt検討扶壁Iti0.Text = "99.999"
        '
        'Label155
        '
        Label155.AutoSize = True
        Label155.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label155.Location = New System.Drawing.Point(74, 77)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(23, 15)
        Label155.TabIndex = 19
        Label155.Text = "⑥"
        '
        'Label156
        '
        Label156.AutoSize = True
        Label156.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label156.Location = New System.Drawing.Point(74, 52)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(23, 15)
        Label156.TabIndex = 18
        Label156.Text = "⑤"
        '
        'Label157
        '
        Label157.AutoSize = True
        Label157.Location = New System.Drawing.Point(17, 24)
        Label157.Name = "Label157"
        Label157.Size = New System.Drawing.Size(165, 15)
        Label157.TabIndex = 0
        Label157.Text = "底版上面からの高さ hf(m)"
        '
        'GroupBox27
        '
        GroupBox27.Controls.Add(RadioTeiSt1)
        GroupBox27.Controls.Add(RadioTeiSt0)
        GroupBox27.Location = New System.Drawing.Point(385, 273)
        GroupBox27.Name = "GroupBox27"
        GroupBox27.Size = New System.Drawing.Size(208, 83)
        GroupBox27.TabIndex = 7
        GroupBox27.TabStop = False
        GroupBox27.Text = "底版検討開始位置(①の位置)"
        '
        'RadioTeiSt1
        '
        RadioTeiSt1.AutoSize = True
        RadioTeiSt1.Location = New System.Drawing.Point(18, 50)
        RadioTeiSt1.Name = "RadioTeiSt1"
        RadioTeiSt1.Size = New System.Drawing.Size(85, 19)
        RadioTeiSt1.TabIndex = 1
        RadioTeiSt1.TabStop = True
        RadioTeiSt1.Text = "前壁前面"
        RadioTeiSt1.UseVisualStyleBackColor = True
        '
        'RadioTeiSt0
        '
        RadioTeiSt0.AutoSize = True
        RadioTeiSt0.Location = New System.Drawing.Point(18, 25)
        RadioTeiSt0.Name = "RadioTeiSt0"
        RadioTeiSt0.Size = New System.Drawing.Size(85, 19)
        RadioTeiSt0.TabIndex = 0
        RadioTeiSt0.TabStop = True
        RadioTeiSt0.Text = "前壁中央"
        RadioTeiSt0.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        GroupBox25.Controls.Add(Radio検討底版1)
        GroupBox25.Controls.Add(Radio検討底版0)
        GroupBox25.Location = New System.Drawing.Point(385, 177)
        GroupBox25.Name = "GroupBox25"
        GroupBox25.Size = New System.Drawing.Size(208, 83)
        GroupBox25.TabIndex = 6
        GroupBox25.TabStop = False
        GroupBox25.Text = "底版検討箇所数"
        '
        'Radio検討底版1
        '
        Radio検討底版1.AutoSize = True
        Radio検討底版1.Location = New System.Drawing.Point(18, 50)
        Radio検討底版1.Name = "Radio検討底版1"
        Radio検討底版1.Size = New System.Drawing.Size(95, 19)
        Radio検討底版1.TabIndex = 1
        Radio検討底版1.TabStop = True
        Radio検討底版1.Text = "３個所検討"
        Radio検討底版1.UseVisualStyleBackColor = True
        '
        'Radio検討底版0
        '
        Radio検討底版0.AutoSize = True
        Radio検討底版0.Location = New System.Drawing.Point(18, 25)
        Radio検討底版0.Name = "Radio検討底版0"
        Radio検討底版0.Size = New System.Drawing.Size(95, 19)
        Radio検討底版0.TabIndex = 0
        Radio検討底版0.TabStop = True
        Radio検討底版0.Text = "２個所検討"
        Radio検討底版0.UseVisualStyleBackColor = True
        '
        'Group前壁検討位置
        '
        Group前壁検討位置.Controls.Add(txt検討前壁Iti3)
        Group前壁検討位置.Controls.Add(txt検討前壁Iti2)
        Group前壁検討位置.Controls.Add(txt検討前壁Iti1)
        Group前壁検討位置.Controls.Add(txt検討前壁Iti0)
        Group前壁検討位置.Controls.Add(Label148)
        Group前壁検討位置.Controls.Add(Label150)
        Group前壁検討位置.Controls.Add(Label151)
        Group前壁検討位置.Controls.Add(Label152)
        Group前壁検討位置.Controls.Add(Label147)
        Group前壁検討位置.Location = New System.Drawing.Point(385, 13)
        Group前壁検討位置.Name = "Group前壁検討位置"
        Group前壁検討位置.Size = New System.Drawing.Size(208, 156)
        Group前壁検討位置.TabIndex = 5
        Group前壁検討位置.TabStop = False
        Group前壁検討位置.Text = "前壁検討位置"
        '
        'txt検討前壁Iti3
        '
        txt検討前壁Iti3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt検討前壁Iti3.Location = New System.Drawing.Point(109, 124)
        txt検討前壁Iti3.Name = "txt検討前壁Iti3"
        txt検討前壁Iti3.Size = New System.Drawing.Size(66, 22)
        txt検討前壁Iti3.TabIndex = 25
        txt検討前壁Iti3.Text = "99.999"
        '
        'txt検討前壁Iti2
        '
        txt検討前壁Iti2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt検討前壁Iti2.Location = New System.Drawing.Point(109, 99)
        txt検討前壁Iti2.Name = "txt検討前壁Iti2"
        txt検討前壁Iti2.Size = New System.Drawing.Size(66, 22)
        txt検討前壁Iti2.TabIndex = 24
        txt検討前壁Iti2.Text = "99.999"
        '
        'txt検討前壁Iti1
        '
        txt検討前壁Iti1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt検討前壁Iti1.Location = New System.Drawing.Point(109, 74)
        txt検討前壁Iti1.Name = "txt検討前壁Iti1"
        txt検討前壁Iti1.Size = New System.Drawing.Size(66, 22)
        txt検討前壁Iti1.TabIndex = 23
        txt検討前壁Iti1.Text = "99.999"
        '
        'txt検討前壁Iti0
        '
        txt検討前壁Iti0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        txt検討前壁Iti0.Location = New System.Drawing.Point(109, 49)
        txt検討前壁Iti0.Name = "txt検討前壁Iti0"
        txt検討前壁Iti0.Size = New System.Drawing.Size(66, 22)
        txt検討前壁Iti0.TabIndex = 22
        txt検討前壁Iti0.Text = "99.999"
        '
        'Label148
        '
        Label148.AutoSize = True
        Label148.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label148.Location = New System.Drawing.Point(74, 127)
        Label148.Name = "Label148"
        Label148.Size = New System.Drawing.Size(23, 15)
        Label148.TabIndex = 21
        Label148.Text = "④"
        '
        'Label150
        '
        Label150.AutoSize = True
        Label150.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label150.Location = New System.Drawing.Point(74, 102)
        Label150.Name = "Label150"
        Label150.Size = New System.Drawing.Size(23, 15)
        Label150.TabIndex = 20
        Label150.Text = "③"
        '
        'Label151
        '
        Label151.AutoSize = True
        Label151.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label151.Location = New System.Drawing.Point(74, 77)
        Label151.Name = "Label151"
        Label151.Size = New System.Drawing.Size(23, 15)
        Label151.TabIndex = 19
        Label151.Text = "②"
        '
        'Label152
        '
        Label152.AutoSize = True
        Label152.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label152.Location = New System.Drawing.Point(74, 52)
        Label152.Name = "Label152"
        Label152.Size = New System.Drawing.Size(23, 15)
        Label152.TabIndex = 18
        Label152.Text = "①"
        '
        'Label147
        '
        Label147.AutoSize = True
        Label147.Location = New System.Drawing.Point(17, 24)
        Label147.Name = "Label147"
        Label147.Size = New System.Drawing.Size(160, 15)
        Label147.TabIndex = 0
        Label147.Text = "底版上面からの高さ h(m)"
        '
        'Pic検討位置
        '
        Pic検討位置.BackColor = System.Drawing.Color.Black
        Pic検討位置.Location = New System.Drawing.Point(14, 13)
        Pic検討位置.Name = "Pic検討位置"
        Pic検討位置.Size = New System.Drawing.Size(350, 371)
        Pic検討位置.TabIndex = 4
        Pic検討位置.TabStop = False
        '
        'OpenFileDialog1
        '
        OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripStatusLabel1, ToolStripStatusLabel2})
        StatusStrip1.Location = New System.Drawing.Point(0, 1128)
        StatusStrip1.Name = "StatusStrip1"
        StatusStrip1.Size = New System.Drawing.Size(2000, 22)
        StatusStrip1.TabIndex = 12
        StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        ToolStripStatusLabel1.Size = New System.Drawing.Size(119, 17)
        ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        ToolStripStatusLabel2.Size = New System.Drawing.Size(119, 17)
        ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'Btn枠外オプション
        '
        Btn枠外オプション.Location = New System.Drawing.Point(30, 737)
        Btn枠外オプション.Name = "Btn枠外オプション"
        Btn枠外オプション.Size = New System.Drawing.Size(131, 36)
        Btn枠外オプション.TabIndex = 13
        Btn枠外オプション.Text = "枠外オプション"
        Btn枠外オプション.UseVisualStyleBackColor = True
        '
        'GardeNia_GRID限界使用前壁
        '
        AeC_GRID限界使用前壁.AEC_Cell_Col_Flg = True
        AeC_GRID限界使用前壁.AEC_Cell_EditFlg = True
        AeC_GRID限界使用前壁.AEC_Cell_MAX_Value = 0
        AeC_GRID限界使用前壁.AEC_Cell_MIN_Value = 0
        AeC_GRID限界使用前壁.AEC_Cell_TxtEditFlg = True
        AeC_GRID限界使用前壁.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID限界使用前壁.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID限界使用前壁.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID限界使用前壁.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID限界使用前壁.AEC_EnterFlg = False
        AeC_GRID限界使用前壁.AEC_GridName = ""
        AeC_GRID限界使用前壁.AEC_Gyo_CFlg = False
        AeC_GRID限界使用前壁.AEC_Gyo_Nmax = 0
        AeC_GRID限界使用前壁.AEC_HelpMsgCtl = Nothing
        AeC_GRID限界使用前壁.AEC_HelpMsgFlag = False
        AeC_GRID限界使用前壁.Aec_Img_Click_Flg = True
        AeC_GRID限界使用前壁.AEC_Img_Enb_Change = 0
        AeC_GRID限界使用前壁.AEC_KeyCmdDelFlg = False
        AeC_GRID限界使用前壁.AEC_LeaveEv_Flg = 0
        AeC_GRID限界使用前壁.AEC_LineMenuFlag = False
        AeC_GRID限界使用前壁.AEC_LineNoFlag = False
        AeC_GRID限界使用前壁.AEC_ReadOnly_Flg = False
        AeC_GRID限界使用前壁.AEC_RowCount = 0
        AeC_GRID限界使用前壁.AEC_SelectCellColor_Flg = False
        AeC_GRID限界使用前壁.AEC_Txt_Enb_Change = 0
        AeC_GRID限界使用前壁.AllowUserToAddRows = False
        AeC_GRID限界使用前壁.AllowUserToDeleteRows = False
        AeC_GRID限界使用前壁.AllowUserToResizeColumns = False
        AeC_GRID限界使用前壁.AllowUserToResizeRows = False
        AeC_GRID限界使用前壁.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID限界使用前壁.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        AeC_GRID限界使用前壁.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID限界使用前壁.DefaultCellStyle = DataGridViewCellStyle29
        AeC_GRID限界使用前壁.Enabled = False
        AeC_GRID限界使用前壁.Location = New System.Drawing.Point(242, 326)
        AeC_GRID限界使用前壁.Name = "AeC_GRID限界使用前壁"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID限界使用前壁.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        AeC_GRID限界使用前壁.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID限界使用前壁.RowTemplate.Height = 18
        AeC_GRID限界使用前壁.ScrollBars = System.Windows.Forms.ScrollBars.None
        AeC_GRID限界使用前壁.ShowCellToolTips = False
        AeC_GRID限界使用前壁.Size = New System.Drawing.Size(313, 209)
        AeC_GRID限界使用前壁.TabIndex = 434
        '
        'GardeNia_GRID限界終局前壁
        '
        AeC_GRID限界終局前壁.AEC_Cell_Col_Flg = True
        AeC_GRID限界終局前壁.AEC_Cell_EditFlg = True
        AeC_GRID限界終局前壁.AEC_Cell_MAX_Value = 0
        AeC_GRID限界終局前壁.AEC_Cell_MIN_Value = 0
        AeC_GRID限界終局前壁.AEC_Cell_TxtEditFlg = True
        AeC_GRID限界終局前壁.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID限界終局前壁.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID限界終局前壁.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID限界終局前壁.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID限界終局前壁.AEC_EnterFlg = False
        AeC_GRID限界終局前壁.AEC_GridName = ""
        AeC_GRID限界終局前壁.AEC_Gyo_CFlg = False
        AeC_GRID限界終局前壁.AEC_Gyo_Nmax = 0
        AeC_GRID限界終局前壁.AEC_HelpMsgCtl = Nothing
        AeC_GRID限界終局前壁.AEC_HelpMsgFlag = False
        AeC_GRID限界終局前壁.Aec_Img_Click_Flg = True
        AeC_GRID限界終局前壁.AEC_Img_Enb_Change = 0
        AeC_GRID限界終局前壁.AEC_KeyCmdDelFlg = False
        AeC_GRID限界終局前壁.AEC_LeaveEv_Flg = 0
        AeC_GRID限界終局前壁.AEC_LineMenuFlag = False
        AeC_GRID限界終局前壁.AEC_LineNoFlag = False
        AeC_GRID限界終局前壁.AEC_ReadOnly_Flg = False
        AeC_GRID限界終局前壁.AEC_RowCount = 0
        AeC_GRID限界終局前壁.AEC_SelectCellColor_Flg = False
        AeC_GRID限界終局前壁.AEC_Txt_Enb_Change = 0
        AeC_GRID限界終局前壁.AllowUserToAddRows = False
        AeC_GRID限界終局前壁.AllowUserToDeleteRows = False
        AeC_GRID限界終局前壁.AllowUserToResizeColumns = False
        AeC_GRID限界終局前壁.AllowUserToResizeRows = False
        AeC_GRID限界終局前壁.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID限界終局前壁.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        AeC_GRID限界終局前壁.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    End Sub
End Class
