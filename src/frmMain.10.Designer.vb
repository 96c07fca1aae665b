Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel239)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel240)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel241)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel242)
        Me.Pnl配筋許容扶.Controls.Add(Me.AeC_GRID許容扶壁)
        Me.Pnl配筋許容扶.Location = New System.Drawing.Point(3, 146)
        Me.Pnl配筋許容扶.Name = "Pnl配筋許容扶"
        Me.Pnl配筋許容扶.Size = New System.Drawing.Size(674, 615)
        Me.Pnl配筋許容扶.TabIndex = 434
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.Label487)
        Me.GroupBox38.Controls.Add(Me.Label447)
        Me.GroupBox38.Controls.Add(Me.Label443)
        Me.GroupBox38.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox38.Location = New System.Drawing.Point(485, 163)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(174, 106)
        Me.GroupBox38.TabIndex = 431
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "※入力時の注意事項"
        '
        'Label487
        '
        Me.Label487.AutoSize = True
        Me.Label487.ForeColor = System.Drawing.Color.Black
        Me.Label487.Location = New System.Drawing.Point(8, 74)
        Me.Label487.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label487.Name = "Label487"
        Me.Label487.Size = New System.Drawing.Size(158, 15)
        Me.Label487.TabIndex = 23
        Me.Label487.Text = "・断面Cは1段のみに対応"
        '
        'Label447
        '
        Me.Label447.AutoSize = True
        Me.Label447.ForeColor = System.Drawing.Color.Black
        Me.Label447.Location = New System.Drawing.Point(8, 52)
        Me.Label447.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(156, 15)
        Me.Label447.TabIndex = 22
        Me.Label447.Text = "・断面Bは1～2段に対応"
        '
        'Label443
        '
        Me.Label443.AutoSize = True
        Me.Label443.ForeColor = System.Drawing.Color.Black
        Me.Label443.Location = New System.Drawing.Point(8, 28)
        Me.Label443.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(155, 15)
        Me.Label443.TabIndex = 21
        Me.Label443.Text = "・断面Aは1～3段に対応"
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.Label442)
        Me.Panel146.Location = New System.Drawing.Point(478, 393)
        Me.Panel146.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(94, 24)
        Me.Panel146.TabIndex = 408
        '
        'Label442
        '
        Me.Label442.AutoSize = True
        Me.Label442.Location = New System.Drawing.Point(7, 5)
        Me.Label442.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(82, 15)
        Me.Label442.TabIndex = 13
        Me.Label442.Text = "許容応力度"
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Lblσs扶)
        Me.Panel151.Location = New System.Drawing.Point(478, 416)
        Me.Panel151.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(94, 24)
        Me.Panel151.TabIndex = 424
        '
        'Lblσs扶
        '
        Me.Lblσs扶.AutoSize = True
        Me.Lblσs扶.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblσs扶.Location = New System.Drawing.Point(13, 5)
        Me.Lblσs扶.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblσs扶.Name = "Lblσs扶"
        Me.Lblσs扶.Size = New System.Drawing.Size(47, 15)
        Me.Lblσs扶.TabIndex = 13
        Me.Lblσs扶.Text = "176.0"
        '
        'Label444
        '
        Me.Label444.AutoSize = True
        Me.Label444.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label444.Location = New System.Drawing.Point(9, 546)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(136, 15)
        Me.Label444.TabIndex = 430
        Me.Label444.Text = "※裏に限界パネルあり"
        Me.Label444.Visible = False
        '
        'Panel許容値τ0扶壁
        '
        Me.Panel許容値τ0扶壁.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許容値τ0扶壁.Controls.Add(Me.Lblτ0扶)
        Me.Panel許容値τ0扶壁.Location = New System.Drawing.Point(478, 485)
        Me.Panel許容値τ0扶壁.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許容値τ0扶壁.Name = "Panel許容値τ0扶壁"
        Me.Panel許容値τ0扶壁.Size = New System.Drawing.Size(94, 24)
        Me.Panel許容値τ0扶壁.TabIndex = 428
        '
        'Lblτ0扶
        '
        Me.Lblτ0扶.AutoSize = True
        Me.Lblτ0扶.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτ0扶.Location = New System.Drawing.Point(13, 5)
        Me.Lblτ0扶.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτ0扶.Name = "Lblτ0扶"
        Me.Lblτ0扶.Size = New System.Drawing.Size(39, 15)
        Me.Lblτ0扶.TabIndex = 13
        Me.Lblτ0扶.Text = "0.90"
        '
        'Panel180
        '
        Me.Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel180.Controls.Add(Me.Lbσc扶)
        Me.Panel180.Location = New System.Drawing.Point(478, 439)
        Me.Panel180.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel180.Name = "Panel180"
        Me.Panel180.Size = New System.Drawing.Size(94, 24)
        Me.Panel180.TabIndex = 425
        '
        'Lbσc扶
        '
        Me.Lbσc扶.AutoSize = True
        Me.Lbσc扶.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbσc扶.Location = New System.Drawing.Point(13, 5)
        Me.Lbσc扶.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbσc扶.Name = "Lbσc扶"
        Me.Lbσc扶.Size = New System.Drawing.Size(31, 15)
        Me.Lbσc扶.TabIndex = 13
        Me.Lbσc扶.Text = "9.0"
        '
        'Panel許τ0扶壁
        '
        Me.Panel許τ0扶壁.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許τ0扶壁.Controls.Add(Me.Label488)
        Me.Panel許τ0扶壁.Controls.Add(Me.Label490)
        Me.Panel許τ0扶壁.Location = New System.Drawing.Point(5, 485)
        Me.Panel許τ0扶壁.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許τ0扶壁.Name = "Panel許τ0扶壁"
        Me.Panel許τ0扶壁.Size = New System.Drawing.Size(240, 24)
        Me.Panel許τ0扶壁.TabIndex = 427
        '
        'Label488
        '
        Me.Label488.AutoSize = True
        Me.Label488.Location = New System.Drawing.Point(145, 4)
        Me.Label488.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label488.Name = "Label488"
        Me.Label488.Size = New System.Drawing.Size(93, 15)
        Me.Label488.TabIndex = 391
        Me.Label488.Text = "τ0 (N/mm2)"
        '
        'Label490
        '
        Me.Label490.AutoSize = True
        Me.Label490.Location = New System.Drawing.Point(3, 4)
        Me.Label490.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(131, 15)
        Me.Label490.TabIndex = 20
        Me.Label490.Text = "ｺﾝｸﾘｰﾄ付着応力度"
        '
        'Panel188
        '
        Me.Panel188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel188.Controls.Add(Me.Lblτc扶)
        Me.Panel188.Location = New System.Drawing.Point(478, 462)
        Me.Panel188.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel188.Name = "Panel188"
        Me.Panel188.Size = New System.Drawing.Size(94, 24)
        Me.Panel188.TabIndex = 426
        '
        'Lblτc扶
        '
        Me.Lblτc扶.AutoSize = True
        Me.Lblτc扶.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτc扶.Location = New System.Drawing.Point(13, 5)
        Me.Lblτc扶.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτc扶.Name = "Lblτc扶"
        Me.Lblτc扶.Size = New System.Drawing.Size(39, 15)
        Me.Lblτc扶.TabIndex = 13
        Me.Lblτc扶.Text = "0.90"
        '
        'Label501
        '
        Me.Label501.AutoSize = True
        Me.Label501.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label501.Location = New System.Drawing.Point(9, 520)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(365, 15)
        Me.Label501.TabIndex = 61
        Me.Label501.Text = "※許容の場合も、前壁と底版を海側と陸側に分けることとした"
        Me.Label501.Visible = False
        '
        'Panel189
        '
        Me.Panel189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel189.Controls.Add(Me.Label502)
        Me.Panel189.Controls.Add(Me.Label565)
        Me.Panel189.Location = New System.Drawing.Point(5, 163)
        Me.Panel189.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel189.Name = "Panel189"
        Me.Panel189.Size = New System.Drawing.Size(240, 24)
        Me.Panel189.TabIndex = 384
        '
        'Label502
        '
        Me.Label502.AutoSize = True
        Me.Label502.Location = New System.Drawing.Point(145, 4)
        Me.Label502.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label502.Name = "Label502"
        Me.Label502.Size = New System.Drawing.Size(69, 15)
        Me.Label502.TabIndex = 390
        Me.Label502.Text = "M (kN・m)"
        '
        'Label565
        '
        Me.Label565.AutoSize = True
        Me.Label565.Location = New System.Drawing.Point(3, 4)
        Me.Label565.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(89, 15)
        Me.Label565.TabIndex = 20
        Me.Label565.Text = "曲げモーメント"
        '
        'Panel190
        '
        Me.Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel190.Controls.Add(Me.Label566)
        Me.Panel190.Controls.Add(Me.Label567)
        Me.Panel190.Location = New System.Drawing.Point(5, 186)
        Me.Panel190.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(240, 24)
        Me.Panel190.TabIndex = 387
        '
        'Label566
        '
        Me.Label566.AutoSize = True
        Me.Label566.Location = New System.Drawing.Point(145, 4)
        Me.Label566.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(48, 15)
        Me.Label566.TabIndex = 391
        Me.Label566.Text = "S (kN)"
        '
        'Label567
        '
        Me.Label567.AutoSize = True
        Me.Label567.Location = New System.Drawing.Point(3, 4)
        Me.Label567.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(62, 15)
        Me.Label567.TabIndex = 20
        Me.Label567.Text = "せん断力"
        '
        'Panel211
        '
        Me.Panel211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel211.Controls.Add(Me.Label568)
        Me.Panel211.Controls.Add(Me.Label569)
        Me.Panel211.Location = New System.Drawing.Point(5, 209)
        Me.Panel211.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel211.Name = "Panel211"
        Me.Panel211.Size = New System.Drawing.Size(240, 24)
        Me.Panel211.TabIndex = 389
        '
        'Label568
        '
        Me.Label568.AutoSize = True
        Me.Label568.Location = New System.Drawing.Point(145, 4)
        Me.Label568.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label568.Name = "Label568"
        Me.Label568.Size = New System.Drawing.Size(48, 15)
        Me.Label568.TabIndex = 391
        Me.Label568.Text = "b (cm)"
        '
        'Label569
        '
        Me.Label569.AutoSize = True
        Me.Label569.Location = New System.Drawing.Point(3, 4)
        Me.Label569.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(52, 15)
        Me.Label569.TabIndex = 20
        Me.Label569.Text = "単位幅"
        '
        'Panel232
        '
        Me.Panel232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel232.Controls.Add(Me.Label570)
        Me.Panel232.Controls.Add(Me.Label571)
        Me.Panel232.Location = New System.Drawing.Point(5, 232)
        Me.Panel232.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel232.Name = "Panel232"
        Me.Panel232.Size = New System.Drawing.Size(240, 24)
        Me.Panel232.TabIndex = 390
        '
        'Label570
        '
        Me.Label570.AutoSize = True
        Me.Label570.Location = New System.Drawing.Point(145, 4)
        Me.Label570.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(49, 15)
        Me.Label570.TabIndex = 391
        Me.Label570.Text = "h (cm)"
        '
        'Label571
        '
        Me.Label571.AutoSize = True
        Me.Label571.Location = New System.Drawing.Point(3, 4)
        Me.Label571.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(37, 15)
        Me.Label571.TabIndex = 20
        Me.Label571.Text = "版厚"
        '
        'Panel233
        '
        Me.Panel233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel233.Controls.Add(Me.Label572)
        Me.Panel233.Controls.Add(Me.Label573)
        Me.Panel233.Location = New System.Drawing.Point(5, 255)
        Me.Panel233.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel233.Name = "Panel233"
        Me.Panel233.Size = New System.Drawing.Size(240, 24)
        Me.Panel233.TabIndex = 391
        '
        'Label572
        '
        Me.Label572.AutoSize = True
        Me.Label572.Location = New System.Drawing.Point(145, 4)
        Me.Label572.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(51, 15)
        Me.Label572.TabIndex = 391
        Me.Label572.Text = "d' (cm)"
        '
        'Label573
        '
        Me.Label573.AutoSize = True
        Me.Label573.Location = New System.Drawing.Point(3, 4)
        Me.Label573.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(70, 15)
        Me.Label573.TabIndex = 20
        Me.Label573.Text = "鉄筋かぶり"
        '
        'Panel234
        '
        Me.Panel234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel234.Controls.Add(Me.Label574)
        Me.Panel234.Controls.Add(Me.Label575)
        Me.Panel234.Location = New System.Drawing.Point(5, 278)
        Me.Panel234.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel234.Name = "Panel234"
        Me.Panel234.Size = New System.Drawing.Size(240, 24)
        Me.Panel234.TabIndex = 392
        '
        'Label574
        '
        Me.Label574.AutoSize = True
        Me.Label574.Location = New System.Drawing.Point(145, 4)
        Me.Label574.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(53, 15)
        Me.Label574.TabIndex = 391
        Me.Label574.Text = "d　(cm)"
        '
        'Label575
        '
        Me.Label575.AutoSize = True
        Me.Label575.Location = New System.Drawing.Point(3, 4)
        Me.Label575.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(62, 15)
        Me.Label575.TabIndex = 20
        Me.Label575.Text = "有効高さ"
        '
        'Panel235
        '
        Me.Panel235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel235.Controls.Add(Me.Label576)
        Me.Panel235.Controls.Add(Me.Label577)
        Me.Panel235.Location = New System.Drawing.Point(5, 301)
        Me.Panel235.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel235.Name = "Panel235"
        Me.Panel235.Size = New System.Drawing.Size(240, 24)
        Me.Panel235.TabIndex = 393
        '
        'Label576
        '
        Me.Label576.AutoSize = True
        Me.Label576.Location = New System.Drawing.Point(145, 4)
        Me.Label576.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(65, 15)
        Me.Label576.TabIndex = 391
        Me.Label576.Text = "As (cm2)"
        '
        'Label577
        '
        Me.Label577.AutoSize = True
        Me.Label577.Location = New System.Drawing.Point(3, 4)
        Me.Label577.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(52, 15)
        Me.Label577.TabIndex = 20
        Me.Label577.Text = "鉄筋量"
        '
        'Panel236
        '
        Me.Panel236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel236.Controls.Add(Me.Label578)
        Me.Panel236.Controls.Add(Me.Label579)
        Me.Panel236.Location = New System.Drawing.Point(5, 324)
        Me.Panel236.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel236.Name = "Panel236"
        Me.Panel236.Size = New System.Drawing.Size(240, 24)
        Me.Panel236.TabIndex = 394
        '
        'Label578
        '
        Me.Label578.AutoSize = True
        Me.Label578.Location = New System.Drawing.Point(145, 4)
        Me.Label578.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(51, 15)
        Me.Label578.TabIndex = 391
        Me.Label578.Text = "U (cm)"
        '
        'Label579
        '
        Me.Label579.AutoSize = True
        Me.Label579.Location = New System.Drawing.Point(3, 4)
        Me.Label579.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(67, 15)
        Me.Label579.TabIndex = 20
        Me.Label579.Text = "鉄筋周長"
        '
        'Panel237
        '
        Me.Panel237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel237.Controls.Add(Me.Label580)
        Me.Panel237.Controls.Add(Me.Label581)
        Me.Panel237.Location = New System.Drawing.Point(5, 347)
        Me.Panel237.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel237.Name = "Panel237"
        Me.Panel237.Size = New System.Drawing.Size(240, 24)
        Me.Panel237.TabIndex = 395
        '
        'Label580
        '
        Me.Label580.AutoSize = True
        Me.Label580.Location = New System.Drawing.Point(145, 4)
        Me.Label580.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(14, 15)
        Me.Label580.TabIndex = 391
        Me.Label580.Text = "p"
        '
        'Label581
        '
        Me.Label581.AutoSize = True
        Me.Label581.Location = New System.Drawing.Point(3, 4)
        Me.Label581.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(52, 15)
        Me.Label581.TabIndex = 20
        Me.Label581.Text = "鉄筋比"
        '
        'Panel238
        '
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label582)
        Me.Panel238.Controls.Add(Me.Label583)
        Me.Panel238.Location = New System.Drawing.Point(5, 370)
        Me.Panel238.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(240, 24)
        Me.Panel238.TabIndex = 396
        '
        'Label582
        '
        Me.Label582.AutoSize = True
        Me.Label582.Location = New System.Drawing.Point(145, 4)
        Me.Label582.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(14, 15)
        Me.Label582.TabIndex = 391
        Me.Label582.Text = "k"
        '
        'Label583
        '
        Me.Label583.AutoSize = True
        Me.Label583.Location = New System.Drawing.Point(3, 4)
        Me.Label583.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(67, 15)
        Me.Label583.TabIndex = 20
        Me.Label583.Text = "中立軸比"
        '
        'Panel239
        '
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Controls.Add(Me.Label584)
        Me.Panel239.Location = New System.Drawing.Point(5, 393)
        Me.Panel239.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(240, 24)
        Me.Panel239.TabIndex = 397
        '
        'Label584
        '
        Me.Label584.AutoSize = True
        Me.Label584.Location = New System.Drawing.Point(145, 4)
        Me.Label584.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(10, 15)
        Me.Label584.TabIndex = 391
        Me.Label584.Text = "j"
        '
        'Panel240
        '
        Me.Panel240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel240.Controls.Add(Me.Label585)
        Me.Panel240.Controls.Add(Me.Label586)
        Me.Panel240.Location = New System.Drawing.Point(5, 416)
        Me.Panel240.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel240.Name = "Panel240"
        Me.Panel240.Size = New System.Drawing.Size(240, 24)
        Me.Panel240.TabIndex = 398
        '
        'Label585
        '
        Me.Label585.AutoSize = True
        Me.Label585.Location = New System.Drawing.Point(145, 4)
        Me.Label585.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(92, 15)
        Me.Label585.TabIndex = 391
        Me.Label585.Text = "σs (N/mm2)"
        '
        'Label586
        '
        Me.Label586.AutoSize = True
        Me.Label586.Location = New System.Drawing.Point(3, 4)
        Me.Label586.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(112, 15)
        Me.Label586.TabIndex = 20
        Me.Label586.Text = "鉄筋引張応力度"
        '
        'Panel241
        '
        Me.Panel241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel241.Controls.Add(Me.Label587)
        Me.Panel241.Controls.Add(Me.Label588)
        Me.Panel241.Location = New System.Drawing.Point(5, 439)
        Me.Panel241.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel241.Name = "Panel241"
        Me.Panel241.Size = New System.Drawing.Size(240, 24)
        Me.Panel241.TabIndex = 399
        '
        'Label587
        '
        Me.Label587.AutoSize = True
        Me.Label587.Location = New System.Drawing.Point(145, 4)
        Me.Label587.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(93, 15)
        Me.Label587.TabIndex = 391
        Me.Label587.Text = "σc (N/mm2)"
        '
        'Label588
        '
        Me.Label588.AutoSize = True
        Me.Label588.Location = New System.Drawing.Point(3, 4)
        Me.Label588.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(131, 15)
        Me.Label588.TabIndex = 20
        Me.Label588.Text = "ｺﾝｸﾘｰﾄ圧縮応力度"
        '
        'Panel242
        '
        Me.Panel242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel242.Controls.Add(Me.Label589)
        Me.Panel242.Controls.Add(Me.Label590)
        Me.Panel242.Location = New System.Drawing.Point(5, 462)
        Me.Panel242.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel242.Name = "Panel242"
        Me.Panel242.Size = New System.Drawing.Size(240, 24)
        Me.Panel242.TabIndex = 400
        '
        'Label589
        '
        Me.Label589.AutoSize = True
        Me.Label589.Location = New System.Drawing.Point(145, 4)
        Me.Label589.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(93, 15)
        Me.Label589.TabIndex = 391
        Me.Label589.Text = "τc (N/mm2)"
        '
        'Label590
        '
        Me.Label590.AutoSize = True
        Me.Label590.Location = New System.Drawing.Point(3, 4)
        Me.Label590.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(141, 15)
        Me.Label590.TabIndex = 20
        Me.Label590.Text = "ｺﾝｸﾘｰﾄせん断応力度"
        '
        'TabPage抜け出し
        '
        Me.TabPage抜け出し.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage抜け出し.Controls.Add(Me.Pnl配筋限界抜)
        Me.TabPage抜け出し.Controls.Add(Me.Pnl配筋許容抜)
        Me.TabPage抜け出し.Location = New System.Drawing.Point(4, 22)
        Me.TabPage抜け出し.Name = "TabPage抜け出し"
        Me.TabPage抜け出し.Size = New System.Drawing.Size(331, 52)
        Me.TabPage抜け出し.TabIndex = 7
        Me.TabPage抜け出し.Tag = "6"
        Me.TabPage抜け出し.Text = "抜け出し"
        '
        'Pnl配筋限界抜
        '
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel60)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel182)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel216)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel218)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel253)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel225)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel154)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel226)
        Me.Pnl配筋限界抜.Controls.Add(Me.Cmb種1前壁と扶壁限界)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel148)
        Me.Pnl配筋限界抜.Controls.Add(Me.Txtピッチ断1底版と扶壁限界)
        Me.Pnl配筋限界抜.Controls.Add(Me.Cmb種1底版と扶壁限界)
        Me.Pnl配筋限界抜.Controls.Add(Me.Txtピッチ断1前壁と扶壁限界)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel254)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel255)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel256)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel257)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel258)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel259)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel260)
        Me.Pnl配筋限界抜.Controls.Add(Me.Panel261)
        Me.Pnl配筋限界抜.Controls.Add(Me.AeC_GRID限界抜け出し)
        Me.Pnl配筋限界抜.Location = New System.Drawing.Point(21, 356)
        Me.Pnl配筋限界抜.Name = "Pnl配筋限界抜"
        Me.Pnl配筋限界抜.Size = New System.Drawing.Size(643, 396)
        Me.Pnl配筋限界抜.TabIndex = 432
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Location = New System.Drawing.Point(5, 71)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(240, 24)
        Me.Panel60.TabIndex = 449
        '
        'Panel182
        '
        Me.Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel182.Controls.Add(Me.Label605)
        Me.Panel182.Location = New System.Drawing.Point(400, 3)
        Me.Panel182.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(157, 24)
        Me.Panel182.TabIndex = 448
        '
        'Label605
        '
        Me.Label605.AutoSize = True
        Me.Label605.Location = New System.Drawing.Point(40, 5)
        Me.Label605.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(76, 15)
        Me.Label605.TabIndex = 13
        Me.Label605.Text = "底版と扶壁"
        '
        'Panel216
        '
        Me.Panel216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel216.Controls.Add(Me.Label606)
        Me.Panel216.Location = New System.Drawing.Point(478, 71)
        Me.Panel216.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel216.Name = "Panel216"
        Me.Panel216.Size = New System.Drawing.Size(79, 24)
        Me.Panel216.TabIndex = 439
        '
        'Label606
        '
        Me.Label606.AutoSize = True
        Me.Label606.ForeColor = System.Drawing.Color.Blue
        Me.Label606.Location = New System.Drawing.Point(17, 4)
        Me.Label606.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(52, 15)
        Me.Label606.TabIndex = 20
        Me.Label606.Text = "地震時"
        '
        'Panel218
        '
        Me.Panel218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel218.Controls.Add(Me.Label607)
        Me.Panel218.Location = New System.Drawing.Point(5, 26)
        Me.Panel218.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel218.Name = "Panel218"
        Me.Panel218.Size = New System.Drawing.Size(240, 24)
        Me.Panel218.TabIndex = 445
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(3, 4)
        Me.Label607.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(82, 15)
        Me.Label607.TabIndex = 20
        Me.Label607.Text = "鉄筋種別①"
        '
        'Panel253
        '
        Me.Panel253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel253.Controls.Add(Me.Label612)
        Me.Panel253.Location = New System.Drawing.Point(400, 71)
        Me.Panel253.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel253.Name = "Panel253"
        Me.Panel253.Size = New System.Drawing.Size(79, 24)
        Me.Panel253.TabIndex = 438
        '
        'Label612
        '
        Me.Label612.AutoSize = True
        Me.Label612.ForeColor = System.Drawing.Color.Blue
        Me.Label612.Location = New System.Drawing.Point(17, 4)
        Me.Label612.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label612.Name = "Label612"
        Me.Label612.Size = New System.Drawing.Size(47, 15)
        Me.Label612.TabIndex = 20
        Me.Label612.Text = "常　時"
        '
        'Panel225
        '
        Me.Panel225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel225.Controls.Add(Me.Label593)
        Me.Panel225.Controls.Add(Me.Label610)
        Me.Panel225.Location = New System.Drawing.Point(5, 48)
        Me.Panel225.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel225.Name = "Panel225"
        Me.Panel225.Size = New System.Drawing.Size(240, 24)
        Me.Panel225.TabIndex = 446
        '
        'Label593
        '
        Me.Label593.AutoSize = True
        Me.Label593.Location = New System.Drawing.Point(145, 4)
        Me.Label593.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(49, 15)
        Me.Label593.TabIndex = 391
        Me.Label593.Text = "  (mm)"
        '
        'Label610
        '
        Me.Label610.AutoSize = True
        Me.Label610.Location = New System.Drawing.Point(3, 4)
        Me.Label610.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label610.Name = "Label610"
        Me.Label610.Size = New System.Drawing.Size(69, 15)
        Me.Label610.TabIndex = 20
        Me.Label610.Text = "鉄筋ピッチ"
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Label600)
        Me.Panel154.Location = New System.Drawing.Point(322, 71)
        Me.Panel154.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(79, 24)
        Me.Panel154.TabIndex = 437
        '
        'Label600
        '
        Me.Label600.AutoSize = True
        Me.Label600.ForeColor = System.Drawing.Color.Blue
        Me.Label600.Location = New System.Drawing.Point(17, 4)
        Me.Label600.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label600.Name = "Label600"
        Me.Label600.Size = New System.Drawing.Size(52, 15)
        Me.Label600.TabIndex = 20
        Me.Label600.Text = "地震時"
        '
        'Panel226
        '
        Me.Panel226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel226.Controls.Add(Me.Label611)
        Me.Panel226.Location = New System.Drawing.Point(244, 3)
        Me.Panel226.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel226.Name = "Panel226"
        Me.Panel226.Size = New System.Drawing.Size(157, 24)
        Me.Panel226.TabIndex = 447
        '
        'Label611
        '
        Me.Label611.AutoSize = True
        Me.Label611.Location = New System.Drawing.Point(40, 5)
        Me.Label611.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label611.Name = "Label611"
        Me.Label611.Size = New System.Drawing.Size(76, 15)
        Me.Label611.TabIndex = 13
        Me.Label611.Text = "前壁と扶壁"
        '
        'Cmb種1前壁と扶壁限界
        '
        Me.Cmb種1前壁と扶壁限界.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1前壁と扶壁限界.FormattingEnabled = True
        Me.Cmb種1前壁と扶壁限界.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1前壁と扶壁限界.Location = New System.Drawing.Point(244, 26)
        Me.Cmb種1前壁と扶壁限界.Name = "Cmb種1前壁と扶壁限界"
        Me.Cmb種1前壁と扶壁限界.Size = New System.Drawing.Size(157, 23)
        Me.Cmb種1前壁と扶壁限界.TabIndex = 439
        '
        'Panel148
        '
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.Label599)
        Me.Panel148.Location = New System.Drawing.Point(244, 71)
        Me.Panel148.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(79, 24)
        Me.Panel148.TabIndex = 436
        '
        'Label599
        '
        Me.Label599.AutoSize = True
        Me.Label599.ForeColor = System.Drawing.Color.Blue
        Me.Label599.Location = New System.Drawing.Point(17, 4)
        Me.Label599.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label599.Name = "Label599"
        Me.Label599.Size = New System.Drawing.Size(47, 15)
        Me.Label599.TabIndex = 20
        Me.Label599.Text = "常　時"
        '
        'Txtピッチ断1底版と扶壁限界
        '
        Me.Txtピッチ断1底版と扶壁限界.Location = New System.Drawing.Point(401, 50)
        Me.Txtピッチ断1底版と扶壁限界.Name = "Txtピッチ断1底版と扶壁限界"
        Me.Txtピッチ断1底版と扶壁限界.Size = New System.Drawing.Size(157, 22)
        Me.Txtピッチ断1底版と扶壁限界.TabIndex = 444
        '
        'Cmb種1底版と扶壁限界
        '
        Me.Cmb種1底版と扶壁限界.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1底版と扶壁限界.FormattingEnabled = True
        Me.Cmb種1底版と扶壁限界.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1底版と扶壁限界.Location = New System.Drawing.Point(401, 26)
        Me.Cmb種1底版と扶壁限界.Name = "Cmb種1底版と扶壁限界"
        Me.Cmb種1底版と扶壁限界.Size = New System.Drawing.Size(157, 23)
        Me.Cmb種1底版と扶壁限界.TabIndex = 440
        '
        'Txtピッチ断1前壁と扶壁限界
        '
        Me.Txtピッチ断1前壁と扶壁限界.Location = New System.Drawing.Point(244, 50)
        Me.Txtピッチ断1前壁と扶壁限界.Name = "Txtピッチ断1前壁と扶壁限界"
        Me.Txtピッチ断1前壁と扶壁限界.Size = New System.Drawing.Size(157, 22)
        Me.Txtピッチ断1前壁と扶壁限界.TabIndex = 443
        '
        'Panel254
        '
        Me.Panel254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel254.Controls.Add(Me.Label631)
        Me.Panel254.Controls.Add(Me.Label632)
        Me.Panel254.Location = New System.Drawing.Point(5, 94)
        Me.Panel254.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel254.Name = "Panel254"
        Me.Panel254.Size = New System.Drawing.Size(240, 24)
        Me.Panel254.TabIndex = 384
        '
        'Label631
        '
        Me.Label631.AutoSize = True
        Me.Label631.Location = New System.Drawing.Point(145, 4)
        Me.Label631.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(73, 15)
        Me.Label631.TabIndex = 390
        Me.Label631.Text = "p (kN/m2)"
        '
        'Label632
        '
        Me.Label632.AutoSize = True
        Me.Label632.Location = New System.Drawing.Point(3, 4)
        Me.Label632.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label632.Name = "Label632"
        Me.Label632.Size = New System.Drawing.Size(67, 15)
        Me.Label632.TabIndex = 20
        Me.Label632.Text = "荷重強度"
        '
        'Panel255
        '
        Me.Panel255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel255.Controls.Add(Me.Label633)
        Me.Panel255.Controls.Add(Me.Label634)
        Me.Panel255.Location = New System.Drawing.Point(5, 117)
        Me.Panel255.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel255.Name = "Panel255"
        Me.Panel255.Size = New System.Drawing.Size(240, 24)
        Me.Panel255.TabIndex = 387
        '
        'Label633
        '
        Me.Label633.AutoSize = True
        Me.Label633.Location = New System.Drawing.Point(145, 4)
        Me.Label633.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(51, 15)
        Me.Label633.TabIndex = 391
        Me.Label633.Text = "B (cm)"
        '
        'Label634
        '
        Me.Label634.AutoSize = True
        Me.Label634.Location = New System.Drawing.Point(3, 4)
        Me.Label634.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label634.Name = "Label634"
        Me.Label634.Size = New System.Drawing.Size(52, 15)
        Me.Label634.TabIndex = 20
        Me.Label634.Text = "作用幅"
        '
        'Panel256
        '
        Me.Panel256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel256.Controls.Add(Me.Label635)
        Me.Panel256.Controls.Add(Me.Label636)
        Me.Panel256.Location = New System.Drawing.Point(5, 140)
        Me.Panel256.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel256.Name = "Panel256"
        Me.Panel256.Size = New System.Drawing.Size(240, 24)
        Me.Panel256.TabIndex = 389
        '
        'Label635
        '
        Me.Label635.AutoSize = True
        Me.Label635.Location = New System.Drawing.Point(145, 4)
        Me.Label635.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label635.Name = "Label635"
        Me.Label635.Size = New System.Drawing.Size(74, 15)
        Me.Label635.TabIndex = 391
        Me.Label635.Text = "Td (kN/m)"
        '
        'Label636
        '
        Me.Label636.AutoSize = True
        Me.Label636.Location = New System.Drawing.Point(3, 4)
        Me.Label636.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label636.Name = "Label636"
        Me.Label636.Size = New System.Drawing.Size(90, 15)
        Me.Label636.TabIndex = 20
        Me.Label636.Text = "抜け出し荷重"
        '
        'Panel257
        '
        Me.Panel257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel257.Controls.Add(Me.Label637)
        Me.Panel257.Controls.Add(Me.Label638)
        Me.Panel257.Location = New System.Drawing.Point(5, 163)
        Me.Panel257.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel257.Name = "Panel257"
        Me.Panel257.Size = New System.Drawing.Size(240, 24)
        Me.Panel257.TabIndex = 390
        '
        'Label637
        '
        Me.Label637.AutoSize = True
        Me.Label637.Location = New System.Drawing.Point(145, 4)
        Me.Label637.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label637.Name = "Label637"
        Me.Label637.Size = New System.Drawing.Size(65, 15)
        Me.Label637.TabIndex = 391
        Me.Label637.Text = "As (cm2)"
        '
        'Label638
        '
        Me.Label638.AutoSize = True
        Me.Label638.Location = New System.Drawing.Point(3, 4)
        Me.Label638.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label638.Name = "Label638"
        Me.Label638.Size = New System.Drawing.Size(52, 15)
        Me.Label638.TabIndex = 20
        Me.Label638.Text = "鉄筋量"
        '
        'Panel258
        '
        Me.Panel258.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel258.Controls.Add(Me.Label639)
        Me.Panel258.Controls.Add(Me.Label640)
        Me.Panel258.Location = New System.Drawing.Point(5, 186)
        Me.Panel258.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel258.Name = "Panel258"
        Me.Panel258.Size = New System.Drawing.Size(240, 24)
        Me.Panel258.TabIndex = 391
        '
        'Label639
        '
        Me.Label639.AutoSize = True
        Me.Label639.Location = New System.Drawing.Point(145, 4)
        Me.Label639.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label639.Name = "Label639"
        Me.Label639.Size = New System.Drawing.Size(29, 15)
        Me.Label639.TabIndex = 392
        Me.Label639.Text = "γb"
        '
        'Label640
        '
        Me.Label640.AutoSize = True
        Me.Label640.Location = New System.Drawing.Point(3, 4)
        Me.Label640.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label640.Name = "Label640"
        Me.Label640.Size = New System.Drawing.Size(67, 15)
        Me.Label640.TabIndex = 20
        Me.Label640.Text = "部材係数"
        '
        'Panel259
        '
        Me.Panel259.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel259.Controls.Add(Me.Label641)
        Me.Panel259.Controls.Add(Me.Label642)
        Me.Panel259.Location = New System.Drawing.Point(5, 209)
        Me.Panel259.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel259.Name = "Panel259"
        Me.Panel259.Size = New System.Drawing.Size(240, 24)
        Me.Panel259.TabIndex = 392
        '
        'Label641
        '
        Me.Label641.AutoSize = True
        Me.Label641.Location = New System.Drawing.Point(145, 4)
        Me.Label641.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label641.Name = "Label641"
        Me.Label641.Size = New System.Drawing.Size(83, 15)
        Me.Label641.TabIndex = 391
        Me.Label641.Text = "Nud (kN・m)"
        '
        'Label642
        '
        Me.Label642.AutoSize = True
        Me.Label642.Location = New System.Drawing.Point(3, 4)
        Me.Label642.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label642.Name = "Label642"
        Me.Label642.Size = New System.Drawing.Size(82, 15)
        Me.Label642.TabIndex = 20
        Me.Label642.Text = "軸引張耐力"
        '
        'Panel260
        '
        Me.Panel260.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel260.Controls.Add(Me.Label643)
        Me.Panel260.Controls.Add(Me.Label644)
        Me.Panel260.Location = New System.Drawing.Point(5, 232)
        Me.Panel260.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel260.Name = "Panel260"
        Me.Panel260.Size = New System.Drawing.Size(240, 24)
        Me.Panel260.TabIndex = 393
        '
        'Label643
        '
        Me.Label643.AutoSize = True
        Me.Label643.Location = New System.Drawing.Point(145, 4)
        Me.Label643.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label643.Name = "Label643"
        Me.Label643.Size = New System.Drawing.Size(25, 15)
        Me.Label643.TabIndex = 391
        Me.Label643.Text = "γi"
        '
        'Label644
        '
        Me.Label644.AutoSize = True
        Me.Label644.Location = New System.Drawing.Point(3, 4)
        Me.Label644.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(82, 15)
        Me.Label644.TabIndex = 20
        Me.Label644.Text = "構造物係数"
        '
        'Panel261
        '
        Me.Panel261.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel261.Controls.Add(Me.Label646)
        Me.Panel261.Location = New System.Drawing.Point(5, 255)
        Me.Panel261.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel261.Name = "Panel261"
        Me.Panel261.Size = New System.Drawing.Size(240, 24)
        Me.Panel261.TabIndex = 394
        '
        'Label646
        '
        Me.Label646.AutoSize = True
        Me.Label646.Location = New System.Drawing.Point(3, 4)
        Me.Label646.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(221, 15)
        Me.Label646.TabIndex = 20
        Me.Label646.Text = "判定               γi・Td/Nud≦1.0"
        '
        'Pnl配筋許容抜
        '
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel62)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel124)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel133)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel125)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel126)
        Me.Pnl配筋許容抜.Controls.Add(Me.Cmb種1前壁と扶壁許容)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel108)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel135)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel71)
        Me.Pnl配筋許容抜.Controls.Add(Me.Txtピッチ断1底版と扶壁許容)
        Me.Pnl配筋許容抜.Controls.Add(Me.Cmb種1底版と扶壁許容)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel243)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel244)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel245)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel246)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel247)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel248)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel249)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel250)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel251)
        Me.Pnl配筋許容抜.Controls.Add(Me.Panel252)
        Me.Pnl配筋許容抜.Controls.Add(Me.Txtピッチ断1前壁と扶壁許容)
        Me.Pnl配筋許容抜.Controls.Add(Me.AeC_GRID許容抜け出し)
        Me.Pnl配筋許容抜.Location = New System.Drawing.Point(21, 11)
        Me.Pnl配筋許容抜.Name = "Pnl配筋許容抜"
        Me.Pnl配筋許容抜.Size = New System.Drawing.Size(604, 312)
        Me.Pnl配筋許容抜.TabIndex = 431
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label591)
        Me.Panel62.Location = New System.Drawing.Point(5, 27)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(354, 24)
        Me.Panel62.TabIndex = 445
        '
        'Label591
        '
        Me.Label591.AutoSize = True
        Me.Label591.Location = New System.Drawing.Point(3, 4)
        Me.Label591.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(82, 15)
        Me.Label591.TabIndex = 20
        Me.Label591.Text = "鉄筋種別①"
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.Label602)
        Me.Panel124.Controls.Add(Me.Label645)
        Me.Panel124.Location = New System.Drawing.Point(5, 50)
        Me.Panel124.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(354, 24)
        Me.Panel124.TabIndex = 446
        '
        'Label602
        '
        Me.Label602.AutoSize = True
        Me.Label602.Location = New System.Drawing.Point(145, 4)
        Me.Label602.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label602.Name = "Label602"
        Me.Label602.Size = New System.Drawing.Size(49, 15)
        Me.Label602.TabIndex = 392
        Me.Label602.Text = "  (mm)"
        '
        'Label645
        '
        Me.Label645.AutoSize = True
        Me.Label645.Location = New System.Drawing.Point(3, 4)
        Me.Label645.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label645.Name = "Label645"
        Me.Label645.Size = New System.Drawing.Size(69, 15)
        Me.Label645.TabIndex = 391
        Me.Label645.Text = "鉄筋ピッチ"
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.Label598)
        Me.Panel133.Location = New System.Drawing.Point(5, 73)
        Me.Panel133.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(115, 70)
        Me.Panel133.TabIndex = 435
        '
        'Label598
        '
        Me.Label598.AutoSize = True
        Me.Label598.Location = New System.Drawing.Point(4, 27)
        Me.Label598.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label598.Name = "Label598"
        Me.Label598.Size = New System.Drawing.Size(89, 15)
        Me.Label598.TabIndex = 20
        Me.Label598.Text = "抜け出し力 T"
        '
        'Panel125
        '
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.Label603)
        Me.Panel125.Location = New System.Drawing.Point(358, 4)
        Me.Panel125.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(79, 24)
        Me.Panel125.TabIndex = 447
        '
        'Label603
        '
        Me.Label603.AutoSize = True
        Me.Label603.Location = New System.Drawing.Point(2, 5)
        Me.Label603.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label603.Name = "Label603"
        Me.Label603.Size = New System.Drawing.Size(76, 15)
        Me.Label603.TabIndex = 13
        Me.Label603.Text = "前壁と扶壁"
        '
        'Panel126
        '
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Label597)
        Me.Panel126.Location = New System.Drawing.Point(5, 142)
        Me.Panel126.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(115, 47)
        Me.Panel126.TabIndex = 434
        '
        'Label597
        '
        Me.Label597.AutoSize = True
        Me.Label597.Location = New System.Drawing.Point(3, 4)
        Me.Label597.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label597.Name = "Label597"
        Me.Label597.Size = New System.Drawing.Size(106, 15)
        Me.Label597.TabIndex = 20
        Me.Label597.Text = "必要鉄筋量 As'"
        '
        'Cmb種1前壁と扶壁許容
        '
        Me.Cmb種1前壁と扶壁許容.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1前壁と扶壁許容.FormattingEnabled = True
        Me.Cmb種1前壁と扶壁許容.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1前壁と扶壁許容.Location = New System.Drawing.Point(358, 27)
        Me.Cmb種1前壁と扶壁許容.Name = "Cmb種1前壁と扶壁許容"
        Me.Cmb種1前壁と扶壁許容.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1前壁と扶壁許容.TabIndex = 439
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Label592)
        Me.Panel108.Location = New System.Drawing.Point(5, 188)
        Me.Panel108.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(115, 70)
        Me.Panel108.TabIndex = 433
        '
        'Label592
        '
        Me.Label592.AutoSize = True
        Me.Label592.Location = New System.Drawing.Point(4, 27)
        Me.Label592.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(73, 15)
        Me.Label592.TabIndex = 20
        Me.Label592.Text = "鉄筋量 As"
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.Label604)
        Me.Panel135.Location = New System.Drawing.Point(436, 4)
        Me.Panel135.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(79, 24)
        Me.Panel135.TabIndex = 448
        '
        'Label604
        '
        Me.Label604.AutoSize = True
        Me.Label604.Location = New System.Drawing.Point(0, 5)
        Me.Label604.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label604.Name = "Label604"
        Me.Label604.Size = New System.Drawing.Size(76, 15)
        Me.Label604.TabIndex = 13
        Me.Label604.Text = "底版と扶壁"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label596)
        Me.Panel71.Location = New System.Drawing.Point(5, 257)
        Me.Panel71.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(115, 47)
        Me.Panel71.TabIndex = 432
        '
        'Label596
        '
        Me.Label596.AutoSize = True
        Me.Label596.Location = New System.Drawing.Point(3, 4)
        Me.Label596.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label596.Name = "Label596"
        Me.Label596.Size = New System.Drawing.Size(104, 15)
        Me.Label596.TabIndex = 20
        Me.Label596.Text = "許容応力度σs"
        '
        'Txtピッチ断1底版と扶壁許容
        '
        Me.Txtピッチ断1底版と扶壁許容.Location = New System.Drawing.Point(436, 52)
        Me.Txtピッチ断1底版と扶壁許容.Name = "Txtピッチ断1底版と扶壁許容"
        Me.Txtピッチ断1底版と扶壁許容.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断1底版と扶壁許容.TabIndex = 444
        '
        'Cmb種1底版と扶壁許容
        '
        Me.Cmb種1底版と扶壁許容.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1底版と扶壁許容.FormattingEnabled = True
        Me.Cmb種1底版と扶壁許容.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1底版と扶壁許容.Location = New System.Drawing.Point(436, 27)
        Me.Cmb種1底版と扶壁許容.Name = "Cmb種1底版と扶壁許容"
        Me.Cmb種1底版と扶壁許容.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1底版と扶壁許容.TabIndex = 440
        '
        'Panel243
        '
        Me.Panel243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel243.Controls.Add(Me.Label613)
        Me.Panel243.Controls.Add(Me.Label614)
        Me.Panel243.Location = New System.Drawing.Point(119, 73)
        Me.Panel243.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel243.Name = "Panel243"
        Me.Panel243.Size = New System.Drawing.Size(240, 24)
        Me.Panel243.TabIndex = 384
        '
        'Label613
        '
        Me.Label613.AutoSize = True
        Me.Label613.Location = New System.Drawing.Point(145, 4)
        Me.Label613.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(73, 15)
        Me.Label613.TabIndex = 390
        Me.Label613.Text = "p (kN/m2)"
        '
        'Label614
        '
        Me.Label614.AutoSize = True
        Me.Label614.Location = New System.Drawing.Point(3, 4)
        Me.Label614.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(52, 15)
        Me.Label614.TabIndex = 20
        Me.Label614.Text = "作用力"
        '
        'Panel244
        '
        Me.Panel244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel244.Controls.Add(Me.Label615)
        Me.Panel244.Controls.Add(Me.Label616)
        Me.Panel244.Location = New System.Drawing.Point(119, 96)
        Me.Panel244.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel244.Name = "Panel244"
        Me.Panel244.Size = New System.Drawing.Size(240, 24)
        Me.Panel244.TabIndex = 387
        '
        'Label615
        '
        Me.Label615.AutoSize = True
        Me.Label615.Location = New System.Drawing.Point(145, 4)
        Me.Label615.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label615.Name = "Label615"
        Me.Label615.Size = New System.Drawing.Size(51, 15)
        Me.Label615.TabIndex = 391
        Me.Label615.Text = "B (cm)"
        '
        'Label616
        '
        Me.Label616.AutoSize = True
        Me.Label616.Location = New System.Drawing.Point(3, 4)
        Me.Label616.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(52, 15)
        Me.Label616.TabIndex = 20
        Me.Label616.Text = "作用幅"
        '
        'Panel245
        '
        Me.Panel245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel245.Controls.Add(Me.Label617)
        Me.Panel245.Controls.Add(Me.Label618)
        Me.Panel245.Location = New System.Drawing.Point(119, 119)
        Me.Panel245.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel245.Name = "Panel245"
        Me.Panel245.Size = New System.Drawing.Size(240, 24)
        Me.Panel245.TabIndex = 389
        '
        'Label617
        '
        Me.Label617.AutoSize = True
        Me.Label617.Location = New System.Drawing.Point(145, 4)
        Me.Label617.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(68, 15)
        Me.Label617.TabIndex = 391
        Me.Label617.Text = "   (kN/m)"
        '
        'Label618
        '
        Me.Label618.AutoSize = True
        Me.Label618.Location = New System.Drawing.Point(3, 4)
        Me.Label618.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(68, 15)
        Me.Label618.TabIndex = 20
        Me.Label618.Text = "T = p x B"
        '
        'Panel246
        '
        Me.Panel246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel246.Controls.Add(Me.Label619)
        Me.Panel246.Controls.Add(Me.Label620)
        Me.Panel246.Location = New System.Drawing.Point(119, 142)
        Me.Panel246.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel246.Name = "Panel246"
        Me.Panel246.Size = New System.Drawing.Size(240, 24)
        Me.Panel246.TabIndex = 390
        '
        'Label619
        '
        Me.Label619.AutoSize = True
        Me.Label619.Location = New System.Drawing.Point(124, 4)
    End Sub

End Class
