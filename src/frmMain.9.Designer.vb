Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.Label451.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(62, 15)
        Me.Label451.TabIndex = 20
        Me.Label451.Text = "せん断力"
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Lbσcフ)
        Me.Panel152.Location = New System.Drawing.Point(400, 372)
        Me.Panel152.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(94, 24)
        Me.Panel152.TabIndex = 425
        '
        'Lbσcフ
        '
        Me.Lbσcフ.AutoSize = True
        Me.Lbσcフ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbσcフ.Location = New System.Drawing.Point(13, 5)
        Me.Lbσcフ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbσcフ.Name = "Lbσcフ"
        Me.Lbσcフ.Size = New System.Drawing.Size(31, 15)
        Me.Lbσcフ.TabIndex = 13
        Me.Lbσcフ.Text = "9.0"
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Label452)
        Me.Panel157.Controls.Add(Me.Label453)
        Me.Panel157.Location = New System.Drawing.Point(5, 142)
        Me.Panel157.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(239, 24)
        Me.Panel157.TabIndex = 389
        '
        'Label452
        '
        Me.Label452.AutoSize = True
        Me.Label452.Location = New System.Drawing.Point(145, 4)
        Me.Label452.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(48, 15)
        Me.Label452.TabIndex = 391
        Me.Label452.Text = "b (cm)"
        '
        'Label453
        '
        Me.Label453.AutoSize = True
        Me.Label453.Location = New System.Drawing.Point(3, 4)
        Me.Label453.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(52, 15)
        Me.Label453.TabIndex = 20
        Me.Label453.Text = "単位幅"
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Lblτcフ)
        Me.Panel153.Location = New System.Drawing.Point(400, 395)
        Me.Panel153.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(94, 24)
        Me.Panel153.TabIndex = 426
        '
        'Lblτcフ
        '
        Me.Lblτcフ.AutoSize = True
        Me.Lblτcフ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτcフ.Location = New System.Drawing.Point(13, 5)
        Me.Lblτcフ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτcフ.Name = "Lblτcフ"
        Me.Lblτcフ.Size = New System.Drawing.Size(39, 15)
        Me.Lblτcフ.TabIndex = 13
        Me.Lblτcフ.Text = "0.90"
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.Label454)
        Me.Panel158.Controls.Add(Me.Label455)
        Me.Panel158.Location = New System.Drawing.Point(5, 165)
        Me.Panel158.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(239, 24)
        Me.Panel158.TabIndex = 390
        '
        'Label454
        '
        Me.Label454.AutoSize = True
        Me.Label454.Location = New System.Drawing.Point(145, 4)
        Me.Label454.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(49, 15)
        Me.Label454.TabIndex = 391
        Me.Label454.Text = "h (cm)"
        '
        'Label455
        '
        Me.Label455.AutoSize = True
        Me.Label455.Location = New System.Drawing.Point(3, 4)
        Me.Label455.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(37, 15)
        Me.Label455.TabIndex = 20
        Me.Label455.Text = "版厚"
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Label456)
        Me.Panel159.Controls.Add(Me.Label457)
        Me.Panel159.Location = New System.Drawing.Point(5, 188)
        Me.Panel159.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(239, 24)
        Me.Panel159.TabIndex = 391
        '
        'Label456
        '
        Me.Label456.AutoSize = True
        Me.Label456.Location = New System.Drawing.Point(145, 4)
        Me.Label456.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(51, 15)
        Me.Label456.TabIndex = 391
        Me.Label456.Text = "d' (cm)"
        '
        'Label457
        '
        Me.Label457.AutoSize = True
        Me.Label457.Location = New System.Drawing.Point(3, 4)
        Me.Label457.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(70, 15)
        Me.Label457.TabIndex = 20
        Me.Label457.Text = "鉄筋かぶり"
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Label458)
        Me.Panel160.Controls.Add(Me.Label459)
        Me.Panel160.Location = New System.Drawing.Point(5, 211)
        Me.Panel160.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(239, 24)
        Me.Panel160.TabIndex = 392
        '
        'Label458
        '
        Me.Label458.AutoSize = True
        Me.Label458.Location = New System.Drawing.Point(145, 4)
        Me.Label458.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(53, 15)
        Me.Label458.TabIndex = 391
        Me.Label458.Text = "d　(cm)"
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.Location = New System.Drawing.Point(3, 4)
        Me.Label459.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(62, 15)
        Me.Label459.TabIndex = 20
        Me.Label459.Text = "有効高さ"
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.Label460)
        Me.Panel161.Controls.Add(Me.Label461)
        Me.Panel161.Location = New System.Drawing.Point(5, 234)
        Me.Panel161.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(239, 24)
        Me.Panel161.TabIndex = 393
        '
        'Label460
        '
        Me.Label460.AutoSize = True
        Me.Label460.Location = New System.Drawing.Point(145, 4)
        Me.Label460.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(65, 15)
        Me.Label460.TabIndex = 391
        Me.Label460.Text = "As (cm2)"
        '
        'Label461
        '
        Me.Label461.AutoSize = True
        Me.Label461.Location = New System.Drawing.Point(3, 4)
        Me.Label461.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(52, 15)
        Me.Label461.TabIndex = 20
        Me.Label461.Text = "鉄筋量"
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.Label462)
        Me.Panel162.Controls.Add(Me.Label463)
        Me.Panel162.Location = New System.Drawing.Point(5, 257)
        Me.Panel162.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(239, 24)
        Me.Panel162.TabIndex = 394
        '
        'Label462
        '
        Me.Label462.AutoSize = True
        Me.Label462.Location = New System.Drawing.Point(145, 4)
        Me.Label462.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(51, 15)
        Me.Label462.TabIndex = 391
        Me.Label462.Text = "U (cm)"
        '
        'Label463
        '
        Me.Label463.AutoSize = True
        Me.Label463.Location = New System.Drawing.Point(3, 4)
        Me.Label463.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(67, 15)
        Me.Label463.TabIndex = 20
        Me.Label463.Text = "鉄筋周長"
        '
        'Panel163
        '
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.Label464)
        Me.Panel163.Controls.Add(Me.Label465)
        Me.Panel163.Location = New System.Drawing.Point(5, 280)
        Me.Panel163.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(239, 24)
        Me.Panel163.TabIndex = 395
        '
        'Label464
        '
        Me.Label464.AutoSize = True
        Me.Label464.Location = New System.Drawing.Point(145, 4)
        Me.Label464.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(14, 15)
        Me.Label464.TabIndex = 391
        Me.Label464.Text = "p"
        '
        'Label465
        '
        Me.Label465.AutoSize = True
        Me.Label465.Location = New System.Drawing.Point(3, 4)
        Me.Label465.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(52, 15)
        Me.Label465.TabIndex = 20
        Me.Label465.Text = "鉄筋比"
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.Label466)
        Me.Panel164.Controls.Add(Me.Label467)
        Me.Panel164.Location = New System.Drawing.Point(5, 303)
        Me.Panel164.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(239, 24)
        Me.Panel164.TabIndex = 396
        '
        'Label466
        '
        Me.Label466.AutoSize = True
        Me.Label466.Location = New System.Drawing.Point(145, 4)
        Me.Label466.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(14, 15)
        Me.Label466.TabIndex = 391
        Me.Label466.Text = "k"
        '
        'Label467
        '
        Me.Label467.AutoSize = True
        Me.Label467.Location = New System.Drawing.Point(3, 4)
        Me.Label467.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(67, 15)
        Me.Label467.TabIndex = 20
        Me.Label467.Text = "中立軸比"
        '
        'Panel165
        '
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.Label468)
        Me.Panel165.Location = New System.Drawing.Point(5, 326)
        Me.Panel165.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(239, 24)
        Me.Panel165.TabIndex = 397
        '
        'Label468
        '
        Me.Label468.AutoSize = True
        Me.Label468.Location = New System.Drawing.Point(145, 4)
        Me.Label468.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(10, 15)
        Me.Label468.TabIndex = 391
        Me.Label468.Text = "j"
        '
        'Panel166
        '
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.Label469)
        Me.Panel166.Controls.Add(Me.Label470)
        Me.Panel166.Location = New System.Drawing.Point(5, 349)
        Me.Panel166.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(239, 24)
        Me.Panel166.TabIndex = 398
        '
        'Label469
        '
        Me.Label469.AutoSize = True
        Me.Label469.Location = New System.Drawing.Point(145, 4)
        Me.Label469.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(92, 15)
        Me.Label469.TabIndex = 391
        Me.Label469.Text = "σs (N/mm2)"
        '
        'Label470
        '
        Me.Label470.AutoSize = True
        Me.Label470.Location = New System.Drawing.Point(3, 4)
        Me.Label470.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(112, 15)
        Me.Label470.TabIndex = 20
        Me.Label470.Text = "鉄筋引張応力度"
        '
        'Panel167
        '
        Me.Panel167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel167.Controls.Add(Me.Label471)
        Me.Panel167.Controls.Add(Me.Label472)
        Me.Panel167.Location = New System.Drawing.Point(5, 372)
        Me.Panel167.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel167.Name = "Panel167"
        Me.Panel167.Size = New System.Drawing.Size(239, 24)
        Me.Panel167.TabIndex = 399
        '
        'Label471
        '
        Me.Label471.AutoSize = True
        Me.Label471.Location = New System.Drawing.Point(145, 4)
        Me.Label471.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(93, 15)
        Me.Label471.TabIndex = 391
        Me.Label471.Text = "σc (N/mm2)"
        '
        'Label472
        '
        Me.Label472.AutoSize = True
        Me.Label472.Location = New System.Drawing.Point(3, 4)
        Me.Label472.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(131, 15)
        Me.Label472.TabIndex = 20
        Me.Label472.Text = "ｺﾝｸﾘｰﾄ圧縮応力度"
        '
        'Panel168
        '
        Me.Panel168.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel168.Controls.Add(Me.Label473)
        Me.Panel168.Controls.Add(Me.Label474)
        Me.Panel168.Location = New System.Drawing.Point(5, 395)
        Me.Panel168.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel168.Name = "Panel168"
        Me.Panel168.Size = New System.Drawing.Size(239, 24)
        Me.Panel168.TabIndex = 400
        '
        'Label473
        '
        Me.Label473.AutoSize = True
        Me.Label473.Location = New System.Drawing.Point(145, 4)
        Me.Label473.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(93, 15)
        Me.Label473.TabIndex = 391
        Me.Label473.Text = "τc (N/mm2)"
        '
        'Label474
        '
        Me.Label474.AutoSize = True
        Me.Label474.Location = New System.Drawing.Point(3, 4)
        Me.Label474.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(141, 15)
        Me.Label474.TabIndex = 20
        Me.Label474.Text = "ｺﾝｸﾘｰﾄせん断応力度"
        '
        'TabPage扶壁
        '
        Me.TabPage扶壁.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage扶壁.Controls.Add(Me.Pnl配筋限界扶)
        Me.TabPage扶壁.Controls.Add(Me.Pnl配筋許容扶)
        Me.TabPage扶壁.Location = New System.Drawing.Point(4, 22)
        Me.TabPage扶壁.Name = "TabPage扶壁"
        Me.TabPage扶壁.Size = New System.Drawing.Size(331, 52)
        Me.TabPage扶壁.TabIndex = 6
        Me.TabPage扶壁.Tag = "5"
        Me.TabPage扶壁.Text = "扶壁"
        '
        'Pnl配筋限界扶
        '
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel140)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel138)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel215)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel213)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel76)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel212)
        Me.Pnl配筋限界扶.Controls.Add(Me.Pnl配筋入力扶壁)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel214)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel限使Vcd扶)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel限使V判定扶)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel限使Vd扶)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel219)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel220)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel221)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel222)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel223)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel限終Vd扶)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel限終Vcd扶)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel限終V判定扶)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel227)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel228)
        Me.Pnl配筋限界扶.Controls.Add(Me.Panel230)
        Me.Pnl配筋限界扶.Controls.Add(Me.AeC_GRID限界終局扶壁)
        Me.Pnl配筋限界扶.Controls.Add(Me.AeC_GRID限界使用扶壁)
        Me.Pnl配筋限界扶.Location = New System.Drawing.Point(686, 16)
        Me.Pnl配筋限界扶.Name = "Pnl配筋限界扶"
        Me.Pnl配筋限界扶.Size = New System.Drawing.Size(755, 746)
        Me.Pnl配筋限界扶.TabIndex = 433
        '
        'Panel140
        '
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.Label514)
        Me.Panel140.Location = New System.Drawing.Point(5, 488)
        Me.Panel140.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(240, 24)
        Me.Panel140.TabIndex = 439
        '
        'Label514
        '
        Me.Label514.AutoSize = True
        Me.Label514.Location = New System.Drawing.Point(3, 4)
        Me.Label514.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(219, 15)
        Me.Label514.TabIndex = 20
        Me.Label514.Text = "判定(σc)        γi・σ'c≦0.4f'ck"
        '
        'Panel138
        '
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.Label510)
        Me.Panel138.Controls.Add(Me.Label511)
        Me.Panel138.Location = New System.Drawing.Point(5, 465)
        Me.Panel138.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(240, 24)
        Me.Panel138.TabIndex = 438
        '
        'Label510
        '
        Me.Label510.AutoSize = True
        Me.Label510.Location = New System.Drawing.Point(145, 4)
        Me.Label510.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(51, 15)
        Me.Label510.TabIndex = 391
        Me.Label510.Text = "w (cm)"
        '
        'Label511
        '
        Me.Label511.AutoSize = True
        Me.Label511.Location = New System.Drawing.Point(3, 4)
        Me.Label511.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(99, 15)
        Me.Label511.TabIndex = 20
        Me.Label511.Text = "判定(w≦wlim)"
        '
        'Panel215
        '
        Me.Panel215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel215.Controls.Add(Me.Label522)
        Me.Panel215.Location = New System.Drawing.Point(5, 165)
        Me.Panel215.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel215.Name = "Panel215"
        Me.Panel215.Size = New System.Drawing.Size(240, 24)
        Me.Panel215.TabIndex = 432
        '
        'Label522
        '
        Me.Label522.AutoSize = True
        Me.Label522.ForeColor = System.Drawing.Color.Blue
        Me.Label522.Location = New System.Drawing.Point(3, 4)
        Me.Label522.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(138, 15)
        Me.Label522.TabIndex = 20
        Me.Label522.Text = "《安全性(断面破壊)》"
        '
        'Panel213
        '
        Me.Panel213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel213.Controls.Add(Me.Label504)
        Me.Panel213.Location = New System.Drawing.Point(244, 165)
        Me.Panel213.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel213.Name = "Panel213"
        Me.Panel213.Size = New System.Drawing.Size(235, 24)
        Me.Panel213.TabIndex = 435
        '
        'Label504
        '
        Me.Label504.AutoSize = True
        Me.Label504.ForeColor = System.Drawing.Color.Blue
        Me.Label504.Location = New System.Drawing.Point(94, 4)
        Me.Label504.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(47, 15)
        Me.Label504.TabIndex = 20
        Me.Label504.Text = "常　時"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label441)
        Me.Panel76.Location = New System.Drawing.Point(478, 165)
        Me.Panel76.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(234, 24)
        Me.Panel76.TabIndex = 437
        '
        'Label441
        '
        Me.Label441.AutoSize = True
        Me.Label441.ForeColor = System.Drawing.Color.Blue
        Me.Label441.Location = New System.Drawing.Point(89, 4)
        Me.Label441.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(52, 15)
        Me.Label441.TabIndex = 20
        Me.Label441.Text = "地震時"
        '
        'Panel212
        '
        Me.Panel212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel212.Controls.Add(Me.Label503)
        Me.Panel212.Location = New System.Drawing.Point(244, 373)
        Me.Panel212.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel212.Name = "Panel212"
        Me.Panel212.Size = New System.Drawing.Size(235, 24)
        Me.Panel212.TabIndex = 436
        '
        'Label503
        '
        Me.Label503.AutoSize = True
        Me.Label503.ForeColor = System.Drawing.Color.Blue
        Me.Label503.Location = New System.Drawing.Point(91, 4)
        Me.Label503.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(47, 15)
        Me.Label503.TabIndex = 20
        Me.Label503.Text = "常　時"
        '
        'Pnl配筋入力扶壁
        '
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel99)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel100)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel79)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel83)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Pnl地震時断A扶)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Pnl地震時断B扶)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Pnl地震時断C扶)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel81)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel85)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel87)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel92)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Panel93)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本3断B)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本3断C)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種3断B)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種3断A)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種3断C)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本3断A)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本2断B)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本2断C)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種2断B)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種2断A)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種2断C)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本2断A)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本1断B)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本1断C)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種1断B)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種1断A)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Cmb種1断C)
        Me.Pnl配筋入力扶壁.Controls.Add(Me.Txt本1断A)
        Me.Pnl配筋入力扶壁.Location = New System.Drawing.Point(3, 3)
        Me.Pnl配筋入力扶壁.Name = "Pnl配筋入力扶壁"
        Me.Pnl配筋入力扶壁.Size = New System.Drawing.Size(718, 165)
        Me.Pnl配筋入力扶壁.TabIndex = 432
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Label342)
        Me.Panel99.Location = New System.Drawing.Point(2, 115)
        Me.Panel99.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(240, 24)
        Me.Panel99.TabIndex = 428
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(3, 4)
        Me.Label342.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(115, 15)
        Me.Label342.TabIndex = 20
        Me.Label342.Text = "鉄筋 3段目 種別"
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label388)
        Me.Panel100.Location = New System.Drawing.Point(2, 138)
        Me.Panel100.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(240, 24)
        Me.Panel100.TabIndex = 429
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(3, 4)
        Me.Label388.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(145, 15)
        Me.Label388.TabIndex = 20
        Me.Label388.Text = "鉄筋 3段目 本数 (本)"
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label333)
        Me.Panel79.Location = New System.Drawing.Point(2, 69)
        Me.Panel79.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(240, 24)
        Me.Panel79.TabIndex = 426
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(3, 4)
        Me.Label333.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(115, 15)
        Me.Label333.TabIndex = 20
        Me.Label333.Text = "鉄筋 2段目 種別"
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label339)
        Me.Panel83.Location = New System.Drawing.Point(2, 92)
        Me.Panel83.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(240, 24)
        Me.Panel83.TabIndex = 427
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(3, 4)
        Me.Label339.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(145, 15)
        Me.Label339.TabIndex = 20
        Me.Label339.Text = "鉄筋 2段目 本数 (本)"
        '
        'Pnl地震時断A扶
        '
        Me.Pnl地震時断A扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断A扶.Controls.Add(Me.Label309)
        Me.Pnl地震時断A扶.Location = New System.Drawing.Point(475, 0)
        Me.Pnl地震時断A扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断A扶.Name = "Pnl地震時断A扶"
        Me.Pnl地震時断A扶.Size = New System.Drawing.Size(79, 162)
        Me.Pnl地震時断A扶.TabIndex = 423
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(13, 5)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(46, 15)
        Me.Label309.TabIndex = 13
        Me.Label309.Text = "断面A"
        '
        'Pnl地震時断B扶
        '
        Me.Pnl地震時断B扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断B扶.Controls.Add(Me.Label329)
        Me.Pnl地震時断B扶.Location = New System.Drawing.Point(553, 0)
        Me.Pnl地震時断B扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断B扶.Name = "Pnl地震時断B扶"
        Me.Pnl地震時断B扶.Size = New System.Drawing.Size(79, 162)
        Me.Pnl地震時断B扶.TabIndex = 424
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(13, 5)
        Me.Label329.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(47, 15)
        Me.Label329.TabIndex = 13
        Me.Label329.Text = "断面B"
        '
        'Pnl地震時断C扶
        '
        Me.Pnl地震時断C扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断C扶.Controls.Add(Me.Label330)
        Me.Pnl地震時断C扶.Location = New System.Drawing.Point(631, 0)
        Me.Pnl地震時断C扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断C扶.Name = "Pnl地震時断C扶"
        Me.Pnl地震時断C扶.Size = New System.Drawing.Size(78, 162)
        Me.Pnl地震時断C扶.TabIndex = 425
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(13, 5)
        Me.Label330.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(47, 15)
        Me.Label330.TabIndex = 13
        Me.Label330.Text = "断面C"
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label336)
        Me.Panel81.Location = New System.Drawing.Point(2, 23)
        Me.Panel81.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(240, 24)
        Me.Panel81.TabIndex = 401
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(3, 4)
        Me.Label336.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(115, 15)
        Me.Label336.TabIndex = 20
        Me.Label336.Text = "鉄筋 1段目 種別"
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label345)
        Me.Panel85.Location = New System.Drawing.Point(2, 46)
        Me.Panel85.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(240, 24)
        Me.Panel85.TabIndex = 402
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(3, 4)
        Me.Label345.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(145, 15)
        Me.Label345.TabIndex = 20
        Me.Label345.Text = "鉄筋 1段目 本数 (本)"
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label376)
        Me.Panel87.Location = New System.Drawing.Point(241, 0)
        Me.Panel87.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(79, 24)
        Me.Panel87.TabIndex = 403
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(13, 5)
        Me.Label376.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(46, 15)
        Me.Label376.TabIndex = 13
        Me.Label376.Text = "断面A"
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label379)
        Me.Panel92.Location = New System.Drawing.Point(319, 0)
        Me.Panel92.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(79, 24)
        Me.Panel92.TabIndex = 405
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(13, 5)
        Me.Label379.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(47, 15)
        Me.Label379.TabIndex = 13
        Me.Label379.Text = "断面B"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label382)
        Me.Panel93.Location = New System.Drawing.Point(397, 0)
        Me.Panel93.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(79, 24)
        Me.Panel93.TabIndex = 406
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Location = New System.Drawing.Point(13, 5)
        Me.Label382.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(47, 15)
        Me.Label382.TabIndex = 13
        Me.Label382.Text = "断面C"
        '
        'Txt本3断B
        '
        Me.Txt本3断B.Location = New System.Drawing.Point(319, 140)
        Me.Txt本3断B.Name = "Txt本3断B"
        Me.Txt本3断B.Size = New System.Drawing.Size(79, 22)
        Me.Txt本3断B.TabIndex = 16
        '
        'Txt本3断C
        '
        Me.Txt本3断C.Location = New System.Drawing.Point(397, 140)
        Me.Txt本3断C.Name = "Txt本3断C"
        Me.Txt本3断C.Size = New System.Drawing.Size(79, 22)
        Me.Txt本3断C.TabIndex = 17
        '
        'Cmb種3断B
        '
        Me.Cmb種3断B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種3断B.FormattingEnabled = true
        Me.Cmb種3断B.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種3断B.Location = New System.Drawing.Point(319, 115)
        Me.Cmb種3断B.Name = "Cmb種3断B"
        Me.Cmb種3断B.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種3断B.TabIndex = 13
        '
        'Cmb種3断A
        '
        Me.Cmb種3断A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種3断A.FormattingEnabled = true
        Me.Cmb種3断A.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種3断A.Location = New System.Drawing.Point(241, 115)
        Me.Cmb種3断A.Name = "Cmb種3断A"
        Me.Cmb種3断A.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種3断A.TabIndex = 12
        '
        'Cmb種3断C
        '
        Me.Cmb種3断C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種3断C.FormattingEnabled = true
        Me.Cmb種3断C.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種3断C.Location = New System.Drawing.Point(397, 115)
        Me.Cmb種3断C.Name = "Cmb種3断C"
        Me.Cmb種3断C.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種3断C.TabIndex = 14
        '
        'Txt本3断A
        '
        Me.Txt本3断A.Location = New System.Drawing.Point(241, 140)
        Me.Txt本3断A.Name = "Txt本3断A"
        Me.Txt本3断A.Size = New System.Drawing.Size(79, 22)
        Me.Txt本3断A.TabIndex = 15
        '
        'Txt本2断B
        '
        Me.Txt本2断B.Location = New System.Drawing.Point(319, 94)
        Me.Txt本2断B.Name = "Txt本2断B"
        Me.Txt本2断B.Size = New System.Drawing.Size(79, 22)
        Me.Txt本2断B.TabIndex = 10
        '
        'Txt本2断C
        '
        Me.Txt本2断C.Location = New System.Drawing.Point(397, 94)
        Me.Txt本2断C.Name = "Txt本2断C"
        Me.Txt本2断C.Size = New System.Drawing.Size(79, 22)
        Me.Txt本2断C.TabIndex = 11
        '
        'Cmb種2断B
        '
        Me.Cmb種2断B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断B.FormattingEnabled = true
        Me.Cmb種2断B.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断B.Location = New System.Drawing.Point(319, 69)
        Me.Cmb種2断B.Name = "Cmb種2断B"
        Me.Cmb種2断B.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断B.TabIndex = 7
        '
        'Cmb種2断A
        '
        Me.Cmb種2断A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断A.FormattingEnabled = true
        Me.Cmb種2断A.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断A.Location = New System.Drawing.Point(241, 69)
        Me.Cmb種2断A.Name = "Cmb種2断A"
        Me.Cmb種2断A.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断A.TabIndex = 6
        '
        'Cmb種2断C
        '
        Me.Cmb種2断C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断C.FormattingEnabled = true
        Me.Cmb種2断C.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断C.Location = New System.Drawing.Point(397, 69)
        Me.Cmb種2断C.Name = "Cmb種2断C"
        Me.Cmb種2断C.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断C.TabIndex = 8
        '
        'Txt本2断A
        '
        Me.Txt本2断A.Location = New System.Drawing.Point(241, 94)
        Me.Txt本2断A.Name = "Txt本2断A"
        Me.Txt本2断A.Size = New System.Drawing.Size(79, 22)
        Me.Txt本2断A.TabIndex = 9
        '
        'Txt本1断B
        '
        Me.Txt本1断B.Location = New System.Drawing.Point(319, 48)
        Me.Txt本1断B.Name = "Txt本1断B"
        Me.Txt本1断B.Size = New System.Drawing.Size(79, 22)
        Me.Txt本1断B.TabIndex = 4
        '
        'Txt本1断C
        '
        Me.Txt本1断C.Location = New System.Drawing.Point(397, 48)
        Me.Txt本1断C.Name = "Txt本1断C"
        Me.Txt本1断C.Size = New System.Drawing.Size(79, 22)
        Me.Txt本1断C.TabIndex = 5
        '
        'Cmb種1断B
        '
        Me.Cmb種1断B.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断B.FormattingEnabled = true
        Me.Cmb種1断B.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断B.Location = New System.Drawing.Point(319, 23)
        Me.Cmb種1断B.Name = "Cmb種1断B"
        Me.Cmb種1断B.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断B.TabIndex = 1
        '
        'Cmb種1断A
        '
        Me.Cmb種1断A.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断A.FormattingEnabled = true
        Me.Cmb種1断A.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断A.Location = New System.Drawing.Point(241, 23)
        Me.Cmb種1断A.Name = "Cmb種1断A"
        Me.Cmb種1断A.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断A.TabIndex = 0
        '
        'Cmb種1断C
        '
        Me.Cmb種1断C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断C.FormattingEnabled = true
        Me.Cmb種1断C.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断C.Location = New System.Drawing.Point(397, 23)
        Me.Cmb種1断C.Name = "Cmb種1断C"
        Me.Cmb種1断C.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断C.TabIndex = 2
        '
        'Txt本1断A
        '
        Me.Txt本1断A.Location = New System.Drawing.Point(241, 48)
        Me.Txt本1断A.Name = "Txt本1断A"
        Me.Txt本1断A.Size = New System.Drawing.Size(79, 22)
        Me.Txt本1断A.TabIndex = 3
        '
        'Panel214
        '
        Me.Panel214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel214.Controls.Add(Me.Label505)
        Me.Panel214.Location = New System.Drawing.Point(5, 373)
        Me.Panel214.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel214.Name = "Panel214"
        Me.Panel214.Size = New System.Drawing.Size(240, 24)
        Me.Panel214.TabIndex = 433
        '
        'Label505
        '
        Me.Label505.AutoSize = True
        Me.Label505.ForeColor = System.Drawing.Color.Blue
        Me.Label505.Location = New System.Drawing.Point(3, 4)
        Me.Label505.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(68, 15)
        Me.Label505.TabIndex = 20
        Me.Label505.Text = "《使用性》"
        '
        'Panel限使Vcd扶
        '
        Me.Panel限使Vcd扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使Vcd扶.Controls.Add(Me.Label524)
        Me.Panel限使Vcd扶.Controls.Add(Me.Label526)
        Me.Panel限使Vcd扶.Location = New System.Drawing.Point(5, 534)
        Me.Panel限使Vcd扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使Vcd扶.Name = "Panel限使Vcd扶"
        Me.Panel限使Vcd扶.Size = New System.Drawing.Size(240, 24)
        Me.Panel限使Vcd扶.TabIndex = 430
        '
        'Label524
        '
        Me.Label524.AutoSize = True
        Me.Label524.Location = New System.Drawing.Point(145, 4)
        Me.Label524.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(63, 15)
        Me.Label524.TabIndex = 391
        Me.Label524.Text = "Vcd (kN)"
        '
        'Label526
        '
        Me.Label526.AutoSize = True
        Me.Label526.Location = New System.Drawing.Point(3, 4)
        Me.Label526.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(77, 15)
        Me.Label526.TabIndex = 20
        Me.Label526.Text = "せん断耐力"
        '
        'Panel限使V判定扶
        '
        Me.Panel限使V判定扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使V判定扶.Controls.Add(Me.Label536)
        Me.Panel限使V判定扶.Location = New System.Drawing.Point(5, 557)
        Me.Panel限使V判定扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使V判定扶.Name = "Panel限使V判定扶"
        Me.Panel限使V判定扶.Size = New System.Drawing.Size(240, 24)
        Me.Panel限使V判定扶.TabIndex = 431
        '
        'Label536
        '
        Me.Label536.AutoSize = True
        Me.Label536.Location = New System.Drawing.Point(3, 4)
        Me.Label536.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(215, 15)
        Me.Label536.TabIndex = 20
        Me.Label536.Text = "判定              γi・Vd/Vcd≦1.0"
        '
        'Panel限使Vd扶
        '
        Me.Panel限使Vd扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使Vd扶.Controls.Add(Me.Label538)
        Me.Panel限使Vd扶.Controls.Add(Me.Label540)
        Me.Panel限使Vd扶.Location = New System.Drawing.Point(5, 511)
        Me.Panel限使Vd扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使Vd扶.Name = "Panel限使Vd扶"
        Me.Panel限使Vd扶.Size = New System.Drawing.Size(240, 24)
        Me.Panel限使Vd扶.TabIndex = 427
        '
        'Label538
        '
        Me.Label538.AutoSize = True
        Me.Label538.Location = New System.Drawing.Point(145, 4)
        Me.Label538.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(55, 15)
        Me.Label538.TabIndex = 391
        Me.Label538.Text = "Vd (kN)"
        '
        'Label540
        '
        Me.Label540.AutoSize = True
        Me.Label540.Location = New System.Drawing.Point(3, 4)
        Me.Label540.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(62, 15)
        Me.Label540.TabIndex = 20
        Me.Label540.Text = "せん断力"
        '
        'Panel219
        '
        Me.Panel219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel219.Controls.Add(Me.Label542)
        Me.Panel219.Controls.Add(Me.Label543)
        Me.Panel219.Location = New System.Drawing.Point(5, 189)
        Me.Panel219.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel219.Name = "Panel219"
        Me.Panel219.Size = New System.Drawing.Size(240, 24)
        Me.Panel219.TabIndex = 384
        '
        'Label542
        '
        Me.Label542.AutoSize = True
        Me.Label542.Location = New System.Drawing.Point(145, 4)
        Me.Label542.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(76, 15)
        Me.Label542.TabIndex = 390
        Me.Label542.Text = "Md (kN・m)"
        '
        'Label543
        '
        Me.Label543.AutoSize = True
        Me.Label543.Location = New System.Drawing.Point(3, 4)
        Me.Label543.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(89, 15)
        Me.Label543.TabIndex = 20
        Me.Label543.Text = "曲げモーメント"
        '
        'Panel220
        '
        Me.Panel220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel220.Controls.Add(Me.Label544)
        Me.Panel220.Controls.Add(Me.Label545)
        Me.Panel220.Location = New System.Drawing.Point(5, 212)
        Me.Panel220.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel220.Name = "Panel220"
        Me.Panel220.Size = New System.Drawing.Size(240, 24)
        Me.Panel220.TabIndex = 387
        '
        'Label544
        '
        Me.Label544.AutoSize = True
        Me.Label544.Location = New System.Drawing.Point(145, 4)
        Me.Label544.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(48, 15)
        Me.Label544.TabIndex = 391
        Me.Label544.Text = "d (cm)"
        '
        'Label545
        '
        Me.Label545.AutoSize = True
        Me.Label545.Location = New System.Drawing.Point(3, 4)
        Me.Label545.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(52, 15)
        Me.Label545.TabIndex = 20
        Me.Label545.Text = "有効高"
        '
        'Panel221
        '
        Me.Panel221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel221.Controls.Add(Me.Label546)
        Me.Panel221.Controls.Add(Me.Label547)
        Me.Panel221.Location = New System.Drawing.Point(5, 235)
        Me.Panel221.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel221.Name = "Panel221"
        Me.Panel221.Size = New System.Drawing.Size(240, 24)
        Me.Panel221.TabIndex = 389
        '
        'Label546
        '
        Me.Label546.AutoSize = True
        Me.Label546.Location = New System.Drawing.Point(145, 4)
        Me.Label546.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(65, 15)
        Me.Label546.TabIndex = 391
        Me.Label546.Text = "As (cm2)"
        '
        'Label547
        '
        Me.Label547.AutoSize = True
        Me.Label547.Location = New System.Drawing.Point(3, 4)
        Me.Label547.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(52, 15)
        Me.Label547.TabIndex = 20
        Me.Label547.Text = "鉄筋量"
        '
        'Panel222
        '
        Me.Panel222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel222.Controls.Add(Me.Label548)
        Me.Panel222.Controls.Add(Me.Label549)
        Me.Panel222.Location = New System.Drawing.Point(5, 258)
        Me.Panel222.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(240, 24)
        Me.Panel222.TabIndex = 390
        '
        'Label548
        '
        Me.Label548.AutoSize = True
        Me.Label548.Location = New System.Drawing.Point(145, 4)
        Me.Label548.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(84, 15)
        Me.Label548.TabIndex = 391
        Me.Label548.Text = "Mud (kN・m)"
        '
        'Label549
        '
        Me.Label549.AutoSize = True
        Me.Label549.Location = New System.Drawing.Point(3, 4)
        Me.Label549.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(67, 15)
        Me.Label549.TabIndex = 20
        Me.Label549.Text = "断面耐力"
        '
        'Panel223
        '
        Me.Panel223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel223.Controls.Add(Me.Label550)
        Me.Panel223.Location = New System.Drawing.Point(5, 281)
        Me.Panel223.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel223.Name = "Panel223"
        Me.Panel223.Size = New System.Drawing.Size(240, 24)
        Me.Panel223.TabIndex = 391
        '
        'Label550
        '
        Me.Label550.AutoSize = True
        Me.Label550.Location = New System.Drawing.Point(3, 4)
        Me.Label550.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(219, 15)
        Me.Label550.TabIndex = 20
        Me.Label550.Text = "判定              γi・Md/Mud≦1.0"
        '
        'Panel限終Vd扶
        '
        Me.Panel限終Vd扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終Vd扶.Controls.Add(Me.Label551)
        Me.Panel限終Vd扶.Controls.Add(Me.Label552)
        Me.Panel限終Vd扶.Location = New System.Drawing.Point(5, 304)
        Me.Panel限終Vd扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終Vd扶.Name = "Panel限終Vd扶"
        Me.Panel限終Vd扶.Size = New System.Drawing.Size(240, 24)
        Me.Panel限終Vd扶.TabIndex = 392
        '
        'Label551
        '
        Me.Label551.AutoSize = True
        Me.Label551.Location = New System.Drawing.Point(145, 4)
        Me.Label551.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label551.Name = "Label551"
        Me.Label551.Size = New System.Drawing.Size(60, 15)
        Me.Label551.TabIndex = 391
        Me.Label551.Text = "Vd　(kN)"
        '
        'Label552
        '
        Me.Label552.AutoSize = True
        Me.Label552.Location = New System.Drawing.Point(3, 4)
        Me.Label552.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label552.Name = "Label552"
        Me.Label552.Size = New System.Drawing.Size(62, 15)
        Me.Label552.TabIndex = 20
        Me.Label552.Text = "せん断力"
        '
        'Panel限終Vcd扶
        '
        Me.Panel限終Vcd扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終Vcd扶.Controls.Add(Me.Label553)
        Me.Panel限終Vcd扶.Controls.Add(Me.Label554)
        Me.Panel限終Vcd扶.Location = New System.Drawing.Point(5, 327)
        Me.Panel限終Vcd扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終Vcd扶.Name = "Panel限終Vcd扶"
        Me.Panel限終Vcd扶.Size = New System.Drawing.Size(240, 24)
        Me.Panel限終Vcd扶.TabIndex = 393
        '
        'Label553
        '
        Me.Label553.AutoSize = True
        Me.Label553.Location = New System.Drawing.Point(145, 4)
        Me.Label553.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label553.Name = "Label553"
        Me.Label553.Size = New System.Drawing.Size(63, 15)
        Me.Label553.TabIndex = 391
        Me.Label553.Text = "Vcd (kN)"
        '
        'Label554
        '
        Me.Label554.AutoSize = True
        Me.Label554.Location = New System.Drawing.Point(3, 4)
        Me.Label554.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label554.Name = "Label554"
        Me.Label554.Size = New System.Drawing.Size(77, 15)
        Me.Label554.TabIndex = 20
        Me.Label554.Text = "せん断耐力"
        '
        'Panel限終V判定扶
        '
        Me.Panel限終V判定扶.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終V判定扶.Controls.Add(Me.Label555)
        Me.Panel限終V判定扶.Location = New System.Drawing.Point(5, 350)
        Me.Panel限終V判定扶.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終V判定扶.Name = "Panel限終V判定扶"
        Me.Panel限終V判定扶.Size = New System.Drawing.Size(240, 24)
        Me.Panel限終V判定扶.TabIndex = 394
        '
        'Label555
        '
        Me.Label555.AutoSize = True
        Me.Label555.Location = New System.Drawing.Point(3, 4)
        Me.Label555.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label555.Name = "Label555"
        Me.Label555.Size = New System.Drawing.Size(215, 15)
        Me.Label555.TabIndex = 20
        Me.Label555.Text = "判定              γi・Vd/Vcd≦1.0"
        '
        'Panel227
        '
        Me.Panel227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel227.Controls.Add(Me.Label556)
        Me.Panel227.Controls.Add(Me.Label557)
        Me.Panel227.Location = New System.Drawing.Point(5, 396)
        Me.Panel227.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel227.Name = "Panel227"
        Me.Panel227.Size = New System.Drawing.Size(240, 24)
        Me.Panel227.TabIndex = 395
        '
        'Label556
        '
        Me.Label556.AutoSize = True
        Me.Label556.Location = New System.Drawing.Point(145, 4)
        Me.Label556.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(76, 15)
        Me.Label556.TabIndex = 391
        Me.Label556.Text = "Md (kN・m)"
        '
        'Label557
        '
        Me.Label557.AutoSize = True
        Me.Label557.Location = New System.Drawing.Point(3, 4)
        Me.Label557.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(89, 15)
        Me.Label557.TabIndex = 20
        Me.Label557.Text = "曲げモーメント"
        '
        'Panel228
        '
        Me.Panel228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel228.Controls.Add(Me.Label558)
        Me.Panel228.Controls.Add(Me.Label559)
        Me.Panel228.Location = New System.Drawing.Point(5, 419)
        Me.Panel228.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel228.Name = "Panel228"
        Me.Panel228.Size = New System.Drawing.Size(240, 24)
        Me.Panel228.TabIndex = 396
        '
        'Label558
        '
        Me.Label558.AutoSize = True
        Me.Label558.Location = New System.Drawing.Point(141, 4)
        Me.Label558.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(100, 15)
        Me.Label558.TabIndex = 391
        Me.Label558.Text = "σse (N/mm2)"
        '
        'Label559
        '
        Me.Label559.AutoSize = True
        Me.Label559.Location = New System.Drawing.Point(3, 4)
        Me.Label559.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label559.Name = "Label559"
        Me.Label559.Size = New System.Drawing.Size(109, 15)
        Me.Label559.TabIndex = 20
        Me.Label559.Text = "鉄筋の増加応力"
        '
        'Panel230
        '
        Me.Panel230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel230.Controls.Add(Me.Label562)
        Me.Panel230.Controls.Add(Me.Label563)
        Me.Panel230.Location = New System.Drawing.Point(5, 442)
        Me.Panel230.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel230.Name = "Panel230"
        Me.Panel230.Size = New System.Drawing.Size(240, 24)
        Me.Panel230.TabIndex = 399
        '
        'Label562
        '
        Me.Label562.AutoSize = True
        Me.Label562.Location = New System.Drawing.Point(145, 4)
        Me.Label562.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(68, 15)
        Me.Label562.TabIndex = 391
        Me.Label562.Text = "wlim (cm)"
        '
        'Label563
        '
        Me.Label563.AutoSize = True
        Me.Label563.Location = New System.Drawing.Point(3, 4)
        Me.Label563.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(104, 15)
        Me.Label563.TabIndex = 20
        Me.Label563.Text = "許容ひび割れ幅"
        '
        'Pnl配筋許容扶
        '
        Me.Pnl配筋許容扶.Controls.Add(Me.GroupBox38)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel146)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel151)
        Me.Pnl配筋許容扶.Controls.Add(Me.Label444)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel許容値τ0扶壁)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel180)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel許τ0扶壁)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel188)
        Me.Pnl配筋許容扶.Controls.Add(Me.Label501)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel189)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel190)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel211)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel232)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel233)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel234)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel235)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel236)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel237)
        Me.Pnl配筋許容扶.Controls.Add(Me.Panel238)
        End Sub
End Class
