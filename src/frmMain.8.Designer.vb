Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.Label291.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(52, 15)
        Me.Label291.TabIndex = 20
        Me.Label291.Text = "鉄筋比"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label292)
        Me.Panel52.Controls.Add(Me.Label293)
        Me.Panel52.Location = New System.Drawing.Point(5, 303)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(239, 24)
        Me.Panel52.TabIndex = 396
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(145, 4)
        Me.Label292.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(14, 15)
        Me.Label292.TabIndex = 391
        Me.Label292.Text = "k"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(3, 4)
        Me.Label293.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(67, 15)
        Me.Label293.TabIndex = 20
        Me.Label293.Text = "中立軸比"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label294)
        Me.Panel53.Location = New System.Drawing.Point(5, 326)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(239, 24)
        Me.Panel53.TabIndex = 397
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(145, 4)
        Me.Label294.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(10, 15)
        Me.Label294.TabIndex = 391
        Me.Label294.Text = "j"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label295)
        Me.Panel54.Controls.Add(Me.Label296)
        Me.Panel54.Location = New System.Drawing.Point(5, 349)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(239, 24)
        Me.Panel54.TabIndex = 398
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(145, 4)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(92, 15)
        Me.Label295.TabIndex = 391
        Me.Label295.Text = "σs (N/mm2)"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(3, 4)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(112, 15)
        Me.Label296.TabIndex = 20
        Me.Label296.Text = "鉄筋引張応力度"
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label297)
        Me.Panel55.Controls.Add(Me.Label298)
        Me.Panel55.Location = New System.Drawing.Point(5, 372)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(239, 24)
        Me.Panel55.TabIndex = 399
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(145, 4)
        Me.Label297.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(93, 15)
        Me.Label297.TabIndex = 391
        Me.Label297.Text = "σc (N/mm2)"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(3, 4)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(131, 15)
        Me.Label298.TabIndex = 20
        Me.Label298.Text = "ｺﾝｸﾘｰﾄ圧縮応力度"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label299)
        Me.Panel56.Controls.Add(Me.Label300)
        Me.Panel56.Location = New System.Drawing.Point(5, 395)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(239, 24)
        Me.Panel56.TabIndex = 400
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(145, 4)
        Me.Label299.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(93, 15)
        Me.Label299.TabIndex = 391
        Me.Label299.Text = "τc (N/mm2)"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(3, 4)
        Me.Label300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(141, 15)
        Me.Label300.TabIndex = 20
        Me.Label300.Text = "ｺﾝｸﾘｰﾄせん断応力度"
        '
        'TabPage前壁海側
        '
        Me.TabPage前壁海側.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage前壁海側.Location = New System.Drawing.Point(4, 22)
        Me.TabPage前壁海側.Name = "TabPage前壁海側"
        Me.TabPage前壁海側.Size = New System.Drawing.Size(331, 52)
        Me.TabPage前壁海側.TabIndex = 2
        Me.TabPage前壁海側.Tag = "1"
        Me.TabPage前壁海側.Text = "前壁(海側)"
        '
        'TabPage底版上側
        '
        Me.TabPage底版上側.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage底版上側.Controls.Add(Me.Pnl配筋許容底)
        Me.TabPage底版上側.Controls.Add(Me.Pnl配筋限界底)
        Me.TabPage底版上側.Location = New System.Drawing.Point(4, 22)
        Me.TabPage底版上側.Name = "TabPage底版上側"
        Me.TabPage底版上側.Size = New System.Drawing.Size(331, 52)
        Me.TabPage底版上側.TabIndex = 3
        Me.TabPage底版上側.Tag = "2"
        Me.TabPage底版上側.Text = "底版(上側)"
        '
        'Pnl配筋許容底
        '
        Me.Pnl配筋許容底.Controls.Add(Me.Panel74)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel75)
        Me.Pnl配筋許容底.Controls.Add(Me.Label313)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel許容値τ0底版)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel78)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel許τ0底版)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel80)
        Me.Pnl配筋許容底.Controls.Add(Me.Label324)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel84)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel86)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel88)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel89)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel90)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel91)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel101)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel109)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel119)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel141)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel142)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel143)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel144)
        Me.Pnl配筋許容底.Controls.Add(Me.Panel145)
        Me.Pnl配筋許容底.Controls.Add(Me.AeC_GRID許容底版)
        Me.Pnl配筋許容底.Location = New System.Drawing.Point(6, 6)
        Me.Pnl配筋許容底.Name = "Pnl配筋許容底"
        Me.Pnl配筋許容底.Size = New System.Drawing.Size(580, 515)
        Me.Pnl配筋許容底.TabIndex = 432
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Label314)
        Me.Panel74.Location = New System.Drawing.Point(477, 326)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(94, 24)
        Me.Panel74.TabIndex = 408
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(7, 5)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(82, 15)
        Me.Label314.TabIndex = 13
        Me.Label314.Text = "許容応力度"
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Lblσs底)
        Me.Panel75.Location = New System.Drawing.Point(477, 349)
        Me.Panel75.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(94, 24)
        Me.Panel75.TabIndex = 424
        '
        'Lblσs底
        '
        Me.Lblσs底.AutoSize = True
        Me.Lblσs底.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblσs底.Location = New System.Drawing.Point(13, 5)
        Me.Lblσs底.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblσs底.Name = "Lblσs底"
        Me.Lblσs底.Size = New System.Drawing.Size(47, 15)
        Me.Lblσs底.TabIndex = 13
        Me.Lblσs底.Text = "176.0"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label313.Location = New System.Drawing.Point(8, 479)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(136, 15)
        Me.Label313.TabIndex = 430
        Me.Label313.Text = "※裏に限界パネルあり"
        Me.Label313.Visible = False
        '
        'Panel許容値τ0底版
        '
        Me.Panel許容値τ0底版.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許容値τ0底版.Controls.Add(Me.Lblτ0底)
        Me.Panel許容値τ0底版.Location = New System.Drawing.Point(477, 418)
        Me.Panel許容値τ0底版.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許容値τ0底版.Name = "Panel許容値τ0底版"
        Me.Panel許容値τ0底版.Size = New System.Drawing.Size(94, 24)
        Me.Panel許容値τ0底版.TabIndex = 428
        '
        'Lblτ0底
        '
        Me.Lblτ0底.AutoSize = True
        Me.Lblτ0底.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτ0底.Location = New System.Drawing.Point(13, 5)
        Me.Lblτ0底.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτ0底.Name = "Lblτ0底"
        Me.Lblτ0底.Size = New System.Drawing.Size(39, 15)
        Me.Lblτ0底.TabIndex = 13
        Me.Lblτ0底.Text = "0.90"
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Lbσc底)
        Me.Panel78.Location = New System.Drawing.Point(477, 372)
        Me.Panel78.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(94, 24)
        Me.Panel78.TabIndex = 425
        '
        'Lbσc底
        '
        Me.Lbσc底.AutoSize = True
        Me.Lbσc底.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbσc底.Location = New System.Drawing.Point(13, 5)
        Me.Lbσc底.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbσc底.Name = "Lbσc底"
        Me.Lbσc底.Size = New System.Drawing.Size(31, 15)
        Me.Lbσc底.TabIndex = 13
        Me.Lbσc底.Text = "9.0"
        '
        'Panel許τ0底版
        '
        Me.Panel許τ0底版.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許τ0底版.Controls.Add(Me.Label322)
        Me.Panel許τ0底版.Controls.Add(Me.Label323)
        Me.Panel許τ0底版.Location = New System.Drawing.Point(5, 418)
        Me.Panel許τ0底版.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許τ0底版.Name = "Panel許τ0底版"
        Me.Panel許τ0底版.Size = New System.Drawing.Size(239, 24)
        Me.Panel許τ0底版.TabIndex = 427
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(145, 4)
        Me.Label322.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(93, 15)
        Me.Label322.TabIndex = 391
        Me.Label322.Text = "τ0 (N/mm2)"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(3, 4)
        Me.Label323.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(131, 15)
        Me.Label323.TabIndex = 20
        Me.Label323.Text = "ｺﾝｸﾘｰﾄ付着応力度"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Lblτc底)
        Me.Panel80.Location = New System.Drawing.Point(477, 395)
        Me.Panel80.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(94, 24)
        Me.Panel80.TabIndex = 426
        '
        'Lblτc底
        '
        Me.Lblτc底.AutoSize = True
        Me.Lblτc底.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτc底.Location = New System.Drawing.Point(13, 5)
        Me.Lblτc底.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτc底.Name = "Lblτc底"
        Me.Lblτc底.Size = New System.Drawing.Size(39, 15)
        Me.Lblτc底.TabIndex = 13
        Me.Lblτc底.Text = "0.90"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label324.Location = New System.Drawing.Point(8, 453)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(365, 15)
        Me.Label324.TabIndex = 61
        Me.Label324.Text = "※許容の場合も、前壁と底版を海側と陸側に分けることとした"
        Me.Label324.Visible = False
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label325)
        Me.Panel84.Controls.Add(Me.Label326)
        Me.Panel84.Location = New System.Drawing.Point(5, 96)
        Me.Panel84.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(239, 24)
        Me.Panel84.TabIndex = 384
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(145, 4)
        Me.Label325.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(69, 15)
        Me.Label325.TabIndex = 390
        Me.Label325.Text = "M (kN・m)"
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(3, 4)
        Me.Label326.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(89, 15)
        Me.Label326.TabIndex = 20
        Me.Label326.Text = "曲げモーメント"
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label327)
        Me.Panel86.Controls.Add(Me.Label328)
        Me.Panel86.Location = New System.Drawing.Point(5, 119)
        Me.Panel86.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(239, 24)
        Me.Panel86.TabIndex = 387
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(145, 4)
        Me.Label327.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(48, 15)
        Me.Label327.TabIndex = 391
        Me.Label327.Text = "S (kN)"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(3, 4)
        Me.Label328.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(62, 15)
        Me.Label328.TabIndex = 20
        Me.Label328.Text = "せん断力"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label331)
        Me.Panel88.Controls.Add(Me.Label332)
        Me.Panel88.Location = New System.Drawing.Point(5, 142)
        Me.Panel88.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(239, 24)
        Me.Panel88.TabIndex = 389
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(145, 4)
        Me.Label331.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(48, 15)
        Me.Label331.TabIndex = 391
        Me.Label331.Text = "b (cm)"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(3, 4)
        Me.Label332.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(52, 15)
        Me.Label332.TabIndex = 20
        Me.Label332.Text = "単位幅"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Label334)
        Me.Panel89.Controls.Add(Me.Label335)
        Me.Panel89.Location = New System.Drawing.Point(5, 165)
        Me.Panel89.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(239, 24)
        Me.Panel89.TabIndex = 390
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(145, 4)
        Me.Label334.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(49, 15)
        Me.Label334.TabIndex = 391
        Me.Label334.Text = "h (cm)"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(3, 4)
        Me.Label335.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(37, 15)
        Me.Label335.TabIndex = 20
        Me.Label335.Text = "版厚"
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label337)
        Me.Panel90.Controls.Add(Me.Label338)
        Me.Panel90.Location = New System.Drawing.Point(5, 188)
        Me.Panel90.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(239, 24)
        Me.Panel90.TabIndex = 391
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(145, 4)
        Me.Label337.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(51, 15)
        Me.Label337.TabIndex = 391
        Me.Label337.Text = "d' (cm)"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(3, 4)
        Me.Label338.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(70, 15)
        Me.Label338.TabIndex = 20
        Me.Label338.Text = "鉄筋かぶり"
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label340)
        Me.Panel91.Controls.Add(Me.Label341)
        Me.Panel91.Location = New System.Drawing.Point(5, 211)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(239, 24)
        Me.Panel91.TabIndex = 392
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(145, 4)
        Me.Label340.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(53, 15)
        Me.Label340.TabIndex = 391
        Me.Label340.Text = "d　(cm)"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(3, 4)
        Me.Label341.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(62, 15)
        Me.Label341.TabIndex = 20
        Me.Label341.Text = "有効高さ"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label343)
        Me.Panel101.Controls.Add(Me.Label344)
        Me.Panel101.Location = New System.Drawing.Point(5, 234)
        Me.Panel101.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(239, 24)
        Me.Panel101.TabIndex = 393
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(145, 4)
        Me.Label343.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(65, 15)
        Me.Label343.TabIndex = 391
        Me.Label343.Text = "As (cm2)"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(3, 4)
        Me.Label344.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(52, 15)
        Me.Label344.TabIndex = 20
        Me.Label344.Text = "鉄筋量"
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Label346)
        Me.Panel109.Controls.Add(Me.Label347)
        Me.Panel109.Location = New System.Drawing.Point(5, 257)
        Me.Panel109.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(239, 24)
        Me.Panel109.TabIndex = 394
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(145, 4)
        Me.Label346.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(51, 15)
        Me.Label346.TabIndex = 391
        Me.Label346.Text = "U (cm)"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(3, 4)
        Me.Label347.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(67, 15)
        Me.Label347.TabIndex = 20
        Me.Label347.Text = "鉄筋周長"
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Label348)
        Me.Panel119.Controls.Add(Me.Label349)
        Me.Panel119.Location = New System.Drawing.Point(5, 280)
        Me.Panel119.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(239, 24)
        Me.Panel119.TabIndex = 395
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(145, 4)
        Me.Label348.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(14, 15)
        Me.Label348.TabIndex = 391
        Me.Label348.Text = "p"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(3, 4)
        Me.Label349.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(52, 15)
        Me.Label349.TabIndex = 20
        Me.Label349.Text = "鉄筋比"
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Label350)
        Me.Panel141.Controls.Add(Me.Label351)
        Me.Panel141.Location = New System.Drawing.Point(5, 303)
        Me.Panel141.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(239, 24)
        Me.Panel141.TabIndex = 396
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(145, 4)
        Me.Label350.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(14, 15)
        Me.Label350.TabIndex = 391
        Me.Label350.Text = "k"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(3, 4)
        Me.Label351.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(67, 15)
        Me.Label351.TabIndex = 20
        Me.Label351.Text = "中立軸比"
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.Label352)
        Me.Panel142.Location = New System.Drawing.Point(5, 326)
        Me.Panel142.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(239, 24)
        Me.Panel142.TabIndex = 397
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(145, 4)
        Me.Label352.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(10, 15)
        Me.Label352.TabIndex = 391
        Me.Label352.Text = "j"
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Label394)
        Me.Panel143.Controls.Add(Me.Label402)
        Me.Panel143.Location = New System.Drawing.Point(5, 349)
        Me.Panel143.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(239, 24)
        Me.Panel143.TabIndex = 398
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(145, 4)
        Me.Label394.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(92, 15)
        Me.Label394.TabIndex = 391
        Me.Label394.Text = "σs (N/mm2)"
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.Location = New System.Drawing.Point(3, 4)
        Me.Label402.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(112, 15)
        Me.Label402.TabIndex = 20
        Me.Label402.Text = "鉄筋引張応力度"
        '
        'Panel144
        '
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.Label435)
        Me.Panel144.Controls.Add(Me.Label436)
        Me.Panel144.Location = New System.Drawing.Point(5, 372)
        Me.Panel144.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(239, 24)
        Me.Panel144.TabIndex = 399
        '
        'Label435
        '
        Me.Label435.AutoSize = True
        Me.Label435.Location = New System.Drawing.Point(145, 4)
        Me.Label435.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(93, 15)
        Me.Label435.TabIndex = 391
        Me.Label435.Text = "σc (N/mm2)"
        '
        'Label436
        '
        Me.Label436.AutoSize = True
        Me.Label436.Location = New System.Drawing.Point(3, 4)
        Me.Label436.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(131, 15)
        Me.Label436.TabIndex = 20
        Me.Label436.Text = "ｺﾝｸﾘｰﾄ圧縮応力度"
        '
        'Panel145
        '
        Me.Panel145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel145.Controls.Add(Me.Label437)
        Me.Panel145.Controls.Add(Me.Label438)
        Me.Panel145.Location = New System.Drawing.Point(5, 395)
        Me.Panel145.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(239, 24)
        Me.Panel145.TabIndex = 400
        '
        'Label437
        '
        Me.Label437.AutoSize = True
        Me.Label437.Location = New System.Drawing.Point(145, 4)
        Me.Label437.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(93, 15)
        Me.Label437.TabIndex = 391
        Me.Label437.Text = "τc (N/mm2)"
        '
        'Label438
        '
        Me.Label438.AutoSize = True
        Me.Label438.Location = New System.Drawing.Point(3, 4)
        Me.Label438.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(141, 15)
        Me.Label438.TabIndex = 20
        Me.Label438.Text = "ｺﾝｸﾘｰﾄせん断応力度"
        '
        'Pnl配筋限界底
        '
        Me.Pnl配筋限界底.Controls.Add(Me.Panel121)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel102)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel112)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel77)
        Me.Pnl配筋限界底.Controls.Add(Me.Pnl配筋入力底版)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel120)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel122)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel123)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel限使Vcd底)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel限使V判定底)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel限使Vd底)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel127)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel128)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel129)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel130)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel131)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel限終Vd底)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel限終Vcd底)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel限終V判定底)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel136)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel137)
        Me.Pnl配筋限界底.Controls.Add(Me.Panel139)
        Me.Pnl配筋限界底.Controls.Add(Me.AeC_GRID限界終局底版)
        Me.Pnl配筋限界底.Controls.Add(Me.AeC_GRID限界使用底版)
        Me.Pnl配筋限界底.Location = New System.Drawing.Point(605, 14)
        Me.Pnl配筋限界底.Name = "Pnl配筋限界底"
        Me.Pnl配筋限界底.Size = New System.Drawing.Size(755, 567)
        Me.Pnl配筋限界底.TabIndex = 431
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.Label404)
        Me.Panel121.Location = New System.Drawing.Point(243, 96)
        Me.Panel121.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(235, 24)
        Me.Panel121.TabIndex = 435
        '
        'Label404
        '
        Me.Label404.AutoSize = True
        Me.Label404.ForeColor = System.Drawing.Color.Blue
        Me.Label404.Location = New System.Drawing.Point(94, 4)
        Me.Label404.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(47, 15)
        Me.Label404.TabIndex = 20
        Me.Label404.Text = "常　時"
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Label390)
        Me.Panel102.Location = New System.Drawing.Point(477, 96)
        Me.Panel102.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(234, 24)
        Me.Panel102.TabIndex = 437
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.ForeColor = System.Drawing.Color.Blue
        Me.Label390.Location = New System.Drawing.Point(90, 4)
        Me.Label390.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(52, 15)
        Me.Label390.TabIndex = 20
        Me.Label390.Text = "地震時"
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Label389)
        Me.Panel112.Controls.Add(Me.Label434)
        Me.Panel112.Location = New System.Drawing.Point(5, 396)
        Me.Panel112.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(239, 24)
        Me.Panel112.TabIndex = 440
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(145, 4)
        Me.Label389.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(51, 15)
        Me.Label389.TabIndex = 391
        Me.Label389.Text = "w (cm)"
        '
        'Label434
        '
        Me.Label434.AutoSize = True
        Me.Label434.Location = New System.Drawing.Point(3, 4)
        Me.Label434.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(99, 15)
        Me.Label434.TabIndex = 20
        Me.Label434.Text = "判定(w≦wlim)"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label608)
        Me.Panel77.Location = New System.Drawing.Point(5, 419)
        Me.Panel77.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(239, 24)
        Me.Panel77.TabIndex = 439
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(3, 4)
        Me.Label608.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(219, 15)
        Me.Label608.TabIndex = 20
        Me.Label608.Text = "判定(σc)        γi・σ'c≦0.4f'ck"
        '
        'Pnl配筋入力底版
        '
        Me.Pnl配筋入力底版.Controls.Add(Me.Pnl地震時断1底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Pnl地震時断2底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Pnl地震時断3底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Panel113)
        Me.Pnl配筋入力底版.Controls.Add(Me.Panel114)
        Me.Pnl配筋入力底版.Controls.Add(Me.Panel115)
        Me.Pnl配筋入力底版.Controls.Add(Me.Panel116)
        Me.Pnl配筋入力底版.Controls.Add(Me.Panel117)
        Me.Pnl配筋入力底版.Controls.Add(Me.Panel118)
        Me.Pnl配筋入力底版.Controls.Add(Me.Txtピッチ断2底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Txtピッチ断3底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Cmb種1断2底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Cmb種2断2底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Cmb種1断1底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Cmb種1断3底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Cmb種2断3底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Cmb種2断1底)
        Me.Pnl配筋入力底版.Controls.Add(Me.Txtピッチ断1底)
        Me.Pnl配筋入力底版.Location = New System.Drawing.Point(3, 2)
        Me.Pnl配筋入力底版.Name = "Pnl配筋入力底版"
        Me.Pnl配筋入力底版.Size = New System.Drawing.Size(722, 95)
        Me.Pnl配筋入力底版.TabIndex = 431
        '
        'Pnl地震時断1底
        '
        Me.Pnl地震時断1底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断1底.Controls.Add(Me.Label391)
        Me.Pnl地震時断1底.Location = New System.Drawing.Point(474, 0)
        Me.Pnl地震時断1底.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断1底.Name = "Pnl地震時断1底"
        Me.Pnl地震時断1底.Size = New System.Drawing.Size(79, 95)
        Me.Pnl地震時断1底.TabIndex = 423
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(13, 5)
        Me.Label391.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(52, 15)
        Me.Label391.TabIndex = 13
        Me.Label391.Text = "断面①"
        '
        'Pnl地震時断2底
        '
        Me.Pnl地震時断2底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断2底.Controls.Add(Me.Label392)
        Me.Pnl地震時断2底.Location = New System.Drawing.Point(552, 0)
        Me.Pnl地震時断2底.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断2底.Name = "Pnl地震時断2底"
        Me.Pnl地震時断2底.Size = New System.Drawing.Size(79, 95)
        Me.Pnl地震時断2底.TabIndex = 424
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(13, 5)
        Me.Label392.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(52, 15)
        Me.Label392.TabIndex = 13
        Me.Label392.Text = "断面②"
        '
        'Pnl地震時断3底
        '
        Me.Pnl地震時断3底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断3底.Controls.Add(Me.Label393)
        Me.Pnl地震時断3底.Location = New System.Drawing.Point(630, 0)
        Me.Pnl地震時断3底.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断3底.Name = "Pnl地震時断3底"
        Me.Pnl地震時断3底.Size = New System.Drawing.Size(78, 95)
        Me.Pnl地震時断3底.TabIndex = 425
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(13, 5)
        Me.Label393.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(52, 15)
        Me.Label393.TabIndex = 13
        Me.Label393.Text = "断面③"
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.Label395)
        Me.Panel113.Location = New System.Drawing.Point(2, 23)
        Me.Panel113.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(239, 24)
        Me.Panel113.TabIndex = 401
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(3, 4)
        Me.Label395.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(82, 15)
        Me.Label395.TabIndex = 20
        Me.Label395.Text = "鉄筋種別①"
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Label396)
        Me.Panel114.Controls.Add(Me.Label397)
        Me.Panel114.Location = New System.Drawing.Point(2, 69)
        Me.Panel114.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(239, 24)
        Me.Panel114.TabIndex = 410
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(145, 4)
        Me.Label396.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(49, 15)
        Me.Label396.TabIndex = 390
        Me.Label396.Text = "  (mm)"
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(3, 4)
        Me.Label397.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(69, 15)
        Me.Label397.TabIndex = 20
        Me.Label397.Text = "鉄筋ピッチ"
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.Label398)
        Me.Panel115.Location = New System.Drawing.Point(2, 46)
        Me.Panel115.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(239, 24)
        Me.Panel115.TabIndex = 402
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(3, 4)
        Me.Label398.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(82, 15)
        Me.Label398.TabIndex = 20
        Me.Label398.Text = "鉄筋種別②"
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.Label399)
        Me.Panel116.Location = New System.Drawing.Point(240, 0)
        Me.Panel116.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(79, 24)
        Me.Panel116.TabIndex = 403
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(13, 5)
        Me.Label399.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(52, 15)
        Me.Label399.TabIndex = 13
        Me.Label399.Text = "断面①"
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.Label400)
        Me.Panel117.Location = New System.Drawing.Point(318, 0)
        Me.Panel117.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(79, 24)
        Me.Panel117.TabIndex = 405
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(13, 5)
        Me.Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(52, 15)
        Me.Label400.TabIndex = 13
        Me.Label400.Text = "断面②"
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Label401)
        Me.Panel118.Location = New System.Drawing.Point(396, 0)
        Me.Panel118.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(79, 24)
        Me.Panel118.TabIndex = 406
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(13, 5)
        Me.Label401.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(52, 15)
        Me.Label401.TabIndex = 13
        Me.Label401.Text = "断面③"
        '
        'Txtピッチ断2底
        '
        Me.Txtピッチ断2底.Location = New System.Drawing.Point(318, 71)
        Me.Txtピッチ断2底.Name = "Txtピッチ断2底"
        Me.Txtピッチ断2底.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断2底.TabIndex = 9
        '
        'Txtピッチ断3底
        '
        Me.Txtピッチ断3底.Location = New System.Drawing.Point(396, 71)
        Me.Txtピッチ断3底.Name = "Txtピッチ断3底"
        Me.Txtピッチ断3底.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断3底.TabIndex = 10
        '
        'Cmb種1断2底
        '
        Me.Cmb種1断2底.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断2底.FormattingEnabled = True
        Me.Cmb種1断2底.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断2底.Location = New System.Drawing.Point(318, 23)
        Me.Cmb種1断2底.Name = "Cmb種1断2底"
        Me.Cmb種1断2底.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断2底.TabIndex = 1
        '
        'Cmb種2断2底
        '
        Me.Cmb種2断2底.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断2底.FormattingEnabled = True
        Me.Cmb種2断2底.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断2底.Location = New System.Drawing.Point(318, 47)
        Me.Cmb種2断2底.Name = "Cmb種2断2底"
        Me.Cmb種2断2底.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断2底.TabIndex = 5
        '
        'Cmb種1断1底
        '
        Me.Cmb種1断1底.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断1底.FormattingEnabled = True
        Me.Cmb種1断1底.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断1底.Location = New System.Drawing.Point(240, 23)
        Me.Cmb種1断1底.Name = "Cmb種1断1底"
        Me.Cmb種1断1底.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断1底.TabIndex = 0
        '
        'Cmb種1断3底
        '
        Me.Cmb種1断3底.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断3底.FormattingEnabled = True
        Me.Cmb種1断3底.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断3底.Location = New System.Drawing.Point(396, 23)
        Me.Cmb種1断3底.Name = "Cmb種1断3底"
        Me.Cmb種1断3底.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断3底.TabIndex = 2
        '
        'Cmb種2断3底
        '
        Me.Cmb種2断3底.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断3底.FormattingEnabled = True
        Me.Cmb種2断3底.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断3底.Location = New System.Drawing.Point(396, 47)
        Me.Cmb種2断3底.Name = "Cmb種2断3底"
        Me.Cmb種2断3底.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断3底.TabIndex = 6
        '
        'Cmb種2断1底
        '
        Me.Cmb種2断1底.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断1底.FormattingEnabled = True
        Me.Cmb種2断1底.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断1底.Location = New System.Drawing.Point(240, 47)
        Me.Cmb種2断1底.Name = "Cmb種2断1底"
        Me.Cmb種2断1底.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断1底.TabIndex = 4
        '
        'Txtピッチ断1底
        '
        Me.Txtピッチ断1底.Location = New System.Drawing.Point(240, 71)
        Me.Txtピッチ断1底.Name = "Txtピッチ断1底"
        Me.Txtピッチ断1底.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断1底.TabIndex = 8
        '
        'Panel120
        '
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.Label403)
        Me.Panel120.Location = New System.Drawing.Point(243, 304)
        Me.Panel120.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(235, 24)
        Me.Panel120.TabIndex = 436
        '
        'Label403
        '
        Me.Label403.AutoSize = True
        Me.Label403.ForeColor = System.Drawing.Color.Blue
        Me.Label403.Location = New System.Drawing.Point(91, 4)
        Me.Label403.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(47, 15)
        Me.Label403.TabIndex = 20
        Me.Label403.Text = "常　時"
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Label405)
        Me.Panel122.Location = New System.Drawing.Point(5, 304)
        Me.Panel122.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(239, 24)
        Me.Panel122.TabIndex = 433
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.ForeColor = System.Drawing.Color.Blue
        Me.Label405.Location = New System.Drawing.Point(3, 4)
        Me.Label405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(68, 15)
        Me.Label405.TabIndex = 20
        Me.Label405.Text = "《使用性》"
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.Label406)
        Me.Panel123.Location = New System.Drawing.Point(5, 96)
        Me.Panel123.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(239, 24)
        Me.Panel123.TabIndex = 432
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.ForeColor = System.Drawing.Color.Blue
        Me.Label406.Location = New System.Drawing.Point(3, 4)
        Me.Label406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(138, 15)
        Me.Label406.TabIndex = 20
        Me.Label406.Text = "《安全性(断面破壊)》"
        '
        'Panel限使Vcd底
        '
        Me.Panel限使Vcd底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使Vcd底.Controls.Add(Me.Label407)
        Me.Panel限使Vcd底.Controls.Add(Me.Label408)
        Me.Panel限使Vcd底.Location = New System.Drawing.Point(5, 465)
        Me.Panel限使Vcd底.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使Vcd底.Name = "Panel限使Vcd底"
        Me.Panel限使Vcd底.Size = New System.Drawing.Size(239, 24)
        Me.Panel限使Vcd底.TabIndex = 430
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(145, 4)
        Me.Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(63, 15)
        Me.Label407.TabIndex = 391
        Me.Label407.Text = "Vcd (kN)"
        '
        'Label408
        '
        Me.Label408.AutoSize = True
        Me.Label408.Location = New System.Drawing.Point(3, 4)
        Me.Label408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(77, 15)
        Me.Label408.TabIndex = 20
        Me.Label408.Text = "せん断耐力"
        '
        'Panel限使V判定底
        '
        Me.Panel限使V判定底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使V判定底.Controls.Add(Me.Label409)
        Me.Panel限使V判定底.Location = New System.Drawing.Point(5, 488)
        Me.Panel限使V判定底.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使V判定底.Name = "Panel限使V判定底"
        Me.Panel限使V判定底.Size = New System.Drawing.Size(239, 24)
        Me.Panel限使V判定底.TabIndex = 431
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.Location = New System.Drawing.Point(3, 4)
        Me.Label409.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(215, 15)
        Me.Label409.TabIndex = 20
        Me.Label409.Text = "判定              γi・Vd/Vcd≦1.0"
        '
        'Panel限使Vd底
        '
        Me.Panel限使Vd底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使Vd底.Controls.Add(Me.Label410)
        Me.Panel限使Vd底.Controls.Add(Me.Label411)
        Me.Panel限使Vd底.Location = New System.Drawing.Point(5, 442)
        Me.Panel限使Vd底.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使Vd底.Name = "Panel限使Vd底"
        Me.Panel限使Vd底.Size = New System.Drawing.Size(239, 24)
        Me.Panel限使Vd底.TabIndex = 427
        '
        'Label410
        '
        Me.Label410.AutoSize = True
        Me.Label410.Location = New System.Drawing.Point(145, 4)
        Me.Label410.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(55, 15)
        Me.Label410.TabIndex = 391
        Me.Label410.Text = "Vd (kN)"
        '
        'Label411
        '
        Me.Label411.AutoSize = True
        Me.Label411.Location = New System.Drawing.Point(3, 4)
        Me.Label411.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(62, 15)
        Me.Label411.TabIndex = 20
        Me.Label411.Text = "せん断力"
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.Label412)
        Me.Panel127.Controls.Add(Me.Label413)
        Me.Panel127.Location = New System.Drawing.Point(5, 120)
        Me.Panel127.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(239, 24)
        Me.Panel127.TabIndex = 384
        '
        'Label412
        '
        Me.Label412.AutoSize = True
        Me.Label412.Location = New System.Drawing.Point(145, 4)
        Me.Label412.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(76, 15)
        Me.Label412.TabIndex = 390
        Me.Label412.Text = "Md (kN・m)"
        '
        'Label413
        '
        Me.Label413.AutoSize = True
        Me.Label413.Location = New System.Drawing.Point(3, 4)
        Me.Label413.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(89, 15)
        Me.Label413.TabIndex = 20
        Me.Label413.Text = "曲げモーメント"
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Label414)
        Me.Panel128.Controls.Add(Me.Label415)
        Me.Panel128.Location = New System.Drawing.Point(5, 143)
        Me.Panel128.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(239, 24)
        Me.Panel128.TabIndex = 387
        '
        'Label414
        '
        Me.Label414.AutoSize = True
        Me.Label414.Location = New System.Drawing.Point(145, 4)
        Me.Label414.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(48, 15)
        Me.Label414.TabIndex = 391
        Me.Label414.Text = "d (cm)"
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.Location = New System.Drawing.Point(3, 4)
        Me.Label415.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(52, 15)
        Me.Label415.TabIndex = 20
        Me.Label415.Text = "有効高"
        '
        'Panel129
        '
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.Label416)
        Me.Panel129.Controls.Add(Me.Label417)
        Me.Panel129.Location = New System.Drawing.Point(5, 166)
        Me.Panel129.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(239, 24)
        Me.Panel129.TabIndex = 389
        '
        'Label416
        '
        Me.Label416.AutoSize = True
        Me.Label416.Location = New System.Drawing.Point(145, 4)
        Me.Label416.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(65, 15)
        Me.Label416.TabIndex = 391
        Me.Label416.Text = "As (cm2)"
        '
        'Label417
        '
        Me.Label417.AutoSize = True
        Me.Label417.Location = New System.Drawing.Point(3, 4)
        Me.Label417.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(52, 15)
        Me.Label417.TabIndex = 20
        Me.Label417.Text = "鉄筋量"
        '
        'Panel130
        '
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.Label418)
        Me.Panel130.Controls.Add(Me.Label419)
        Me.Panel130.Location = New System.Drawing.Point(5, 189)
        Me.Panel130.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(239, 24)
        Me.Panel130.TabIndex = 390
        '
        'Label418
        '
        Me.Label418.AutoSize = True
        Me.Label418.Location = New System.Drawing.Point(145, 4)
        Me.Label418.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label418.Name = "Label418"
    End Sub

End Class
