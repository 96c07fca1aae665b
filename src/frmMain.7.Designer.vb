Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        Me.TabControl鉄筋設計.Controls.Add(Me.TabPage底版上側)
        Me.TabControl鉄筋設計.Controls.Add(Me.TabPage底版下側)
        Me.TabControl鉄筋設計.Controls.Add(Me.TabPageフーチング)
        Me.TabControl鉄筋設計.Controls.Add(Me.TabPage扶壁)
        Me.TabControl鉄筋設計.Controls.Add(Me.TabPage抜け出し)
        Me.TabControl鉄筋設計.Location = New System.Drawing.Point(1600, 284)
        Me.TabControl鉄筋設計.Name = "TabControl鉄筋設計"
        Me.TabControl鉄筋設計.SelectedIndex = 0
        Me.TabControl鉄筋設計.Size = New System.Drawing.Size(339, 78)
        Me.TabControl鉄筋設計.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl鉄筋設計.TabIndex = 5
        '
        'TabPage前壁陸側
        '
        Me.TabPage前壁陸側.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage前壁陸側.Controls.Add(Me.Pnl配筋限界前)
        Me.TabPage前壁陸側.Controls.Add(Me.Pnl配筋許容前)
        Me.TabPage前壁陸側.Location = New System.Drawing.Point(4, 25)
        Me.TabPage前壁陸側.Name = "TabPage前壁陸側"
        Me.TabPage前壁陸側.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage前壁陸側.Size = New System.Drawing.Size(331, 49)
        Me.TabPage前壁陸側.TabIndex = 1
        Me.TabPage前壁陸側.Tag = "0"
        Me.TabPage前壁陸側.Text = "前壁(陸側)"
        '
        'Pnl配筋限界前
        '
        Me.Pnl配筋限界前.Controls.Add(Me.Panel68)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel72)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel70)
        Me.Pnl配筋限界前.Controls.Add(Me.Pnl配筋入力前壁)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel69)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel67)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel61)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel限使Vcd前)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel限使V判定前)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel限使Vd前)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel94)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel95)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel96)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel97)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel98)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel限終Vd前)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel限終Vcd前)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel限終V判定前)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel105)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel107)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel110)
        Me.Pnl配筋限界前.Controls.Add(Me.Panel111)
        Me.Pnl配筋限界前.Controls.Add(Me.AeC_GRID限界使用前壁)
        Me.Pnl配筋限界前.Controls.Add(Me.AeC_GRID限界終局前壁)
        Me.Pnl配筋限界前.Location = New System.Drawing.Point(675, 27)
        Me.Pnl配筋限界前.Name = "Pnl配筋限界前"
        Me.Pnl配筋限界前.Size = New System.Drawing.Size(912, 566)
        Me.Pnl配筋限界前.TabIndex = 430
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label317)
        Me.Panel68.Location = New System.Drawing.Point(243, 96)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(313, 24)
        Me.Panel68.TabIndex = 435
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.ForeColor = System.Drawing.Color.Blue
        Me.Label317.Location = New System.Drawing.Point(133, 4)
        Me.Label317.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(47, 15)
        Me.Label317.TabIndex = 20
        Me.Label317.Text = "常　時"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label601)
        Me.Panel72.Location = New System.Drawing.Point(5, 419)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(239, 24)
        Me.Panel72.TabIndex = 438
        '
        'Label601
        '
        Me.Label601.AutoSize = True
        Me.Label601.Location = New System.Drawing.Point(3, 4)
        Me.Label601.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label601.Name = "Label601"
        Me.Label601.Size = New System.Drawing.Size(219, 15)
        Me.Label601.TabIndex = 20
        Me.Label601.Text = "判定(σc)        γi・σ'c≦0.4f'ck"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label353)
        Me.Panel70.Location = New System.Drawing.Point(555, 96)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(312, 24)
        Me.Panel70.TabIndex = 437
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.ForeColor = System.Drawing.Color.Blue
        Me.Label353.Location = New System.Drawing.Point(130, 4)
        Me.Label353.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(52, 15)
        Me.Label353.TabIndex = 20
        Me.Label353.Text = "地震時"
        '
        'Pnl配筋入力前壁
        '
        Me.Pnl配筋入力前壁.Controls.Add(Me.Pnl地震時断1前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Pnl地震時断2前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Pnl地震時断3前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Pnl地震時断4前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Panel57)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Panel65)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Panel58)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Panel断面1)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Panel断面2)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Panel断面3)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Panel断面4)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Txtピッチ断2前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Txtピッチ断3前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Txtピッチ断4前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種1断2前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種2断2前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種1断1前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種1断3前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種2断3前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種1断4前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種2断4前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Cmb種2断1前)
        Me.Pnl配筋入力前壁.Controls.Add(Me.Txtピッチ断1前)
        Me.Pnl配筋入力前壁.Location = New System.Drawing.Point(3, 2)
        Me.Pnl配筋入力前壁.Name = "Pnl配筋入力前壁"
        Me.Pnl配筋入力前壁.Size = New System.Drawing.Size(875, 95)
        Me.Pnl配筋入力前壁.TabIndex = 431
        '
        'Pnl地震時断1前
        '
        Me.Pnl地震時断1前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断1前.Controls.Add(Me.Label354)
        Me.Pnl地震時断1前.Location = New System.Drawing.Point(552, 0)
        Me.Pnl地震時断1前.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断1前.Name = "Pnl地震時断1前"
        Me.Pnl地震時断1前.Size = New System.Drawing.Size(79, 95)
        Me.Pnl地震時断1前.TabIndex = 423
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(13, 5)
        Me.Label354.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(52, 15)
        Me.Label354.TabIndex = 13
        Me.Label354.Text = "断面①"
        '
        'Pnl地震時断2前
        '
        Me.Pnl地震時断2前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断2前.Controls.Add(Me.Label370)
        Me.Pnl地震時断2前.Location = New System.Drawing.Point(630, 0)
        Me.Pnl地震時断2前.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断2前.Name = "Pnl地震時断2前"
        Me.Pnl地震時断2前.Size = New System.Drawing.Size(79, 95)
        Me.Pnl地震時断2前.TabIndex = 424
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(13, 5)
        Me.Label370.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(52, 15)
        Me.Label370.TabIndex = 13
        Me.Label370.Text = "断面②"
        '
        'Pnl地震時断3前
        '
        Me.Pnl地震時断3前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断3前.Controls.Add(Me.Label373)
        Me.Pnl地震時断3前.Location = New System.Drawing.Point(708, 0)
        Me.Pnl地震時断3前.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断3前.Name = "Pnl地震時断3前"
        Me.Pnl地震時断3前.Size = New System.Drawing.Size(79, 95)
        Me.Pnl地震時断3前.TabIndex = 425
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(13, 5)
        Me.Label373.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(52, 15)
        Me.Label373.TabIndex = 13
        Me.Label373.Text = "断面③"
        '
        'Pnl地震時断4前
        '
        Me.Pnl地震時断4前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl地震時断4前.Controls.Add(Me.Label375)
        Me.Pnl地震時断4前.Location = New System.Drawing.Point(786, 0)
        Me.Pnl地震時断4前.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl地震時断4前.Name = "Pnl地震時断4前"
        Me.Pnl地震時断4前.Size = New System.Drawing.Size(78, 95)
        Me.Pnl地震時断4前.TabIndex = 426
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(13, 5)
        Me.Label375.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(52, 15)
        Me.Label375.TabIndex = 13
        Me.Label375.Text = "断面④"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label302)
        Me.Panel57.Location = New System.Drawing.Point(2, 23)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(239, 24)
        Me.Panel57.TabIndex = 401
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(3, 4)
        Me.Label302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(82, 15)
        Me.Label302.TabIndex = 20
        Me.Label302.Text = "鉄筋種別①"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label310)
        Me.Panel65.Controls.Add(Me.Label311)
        Me.Panel65.Location = New System.Drawing.Point(2, 69)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(239, 24)
        Me.Panel65.TabIndex = 410
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(145, 4)
        Me.Label310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(49, 15)
        Me.Label310.TabIndex = 390
        Me.Label310.Text = "  (mm)"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(3, 4)
        Me.Label311.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(69, 15)
        Me.Label311.TabIndex = 20
        Me.Label311.Text = "鉄筋ピッチ"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label301)
        Me.Panel58.Location = New System.Drawing.Point(2, 46)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(239, 24)
        Me.Panel58.TabIndex = 402
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(3, 4)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(82, 15)
        Me.Label301.TabIndex = 20
        Me.Label301.Text = "鉄筋種別②"
        '
        'Panel断面1
        '
        Me.Panel断面1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel断面1.Controls.Add(Me.Label303)
        Me.Panel断面1.Location = New System.Drawing.Point(240, 0)
        Me.Panel断面1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel断面1.Name = "Panel断面1"
        Me.Panel断面1.Size = New System.Drawing.Size(79, 24)
        Me.Panel断面1.TabIndex = 403
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(13, 5)
        Me.Label303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(52, 15)
        Me.Label303.TabIndex = 13
        Me.Label303.Text = "断面①"
        '
        'Panel断面2
        '
        Me.Panel断面2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel断面2.Controls.Add(Me.Label305)
        Me.Panel断面2.Location = New System.Drawing.Point(318, 0)
        Me.Panel断面2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel断面2.Name = "Panel断面2"
        Me.Panel断面2.Size = New System.Drawing.Size(79, 24)
        Me.Panel断面2.TabIndex = 405
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(13, 5)
        Me.Label305.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(52, 15)
        Me.Label305.TabIndex = 13
        Me.Label305.Text = "断面②"
        '
        'Panel断面3
        '
        Me.Panel断面3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel断面3.Controls.Add(Me.Label306)
        Me.Panel断面3.Location = New System.Drawing.Point(396, 0)
        Me.Panel断面3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel断面3.Name = "Panel断面3"
        Me.Panel断面3.Size = New System.Drawing.Size(79, 24)
        Me.Panel断面3.TabIndex = 406
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(13, 5)
        Me.Label306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(52, 15)
        Me.Label306.TabIndex = 13
        Me.Label306.Text = "断面③"
        '
        'Panel断面4
        '
        Me.Panel断面4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel断面4.Controls.Add(Me.Label307)
        Me.Panel断面4.Location = New System.Drawing.Point(474, 0)
        Me.Panel断面4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel断面4.Name = "Panel断面4"
        Me.Panel断面4.Size = New System.Drawing.Size(79, 24)
        Me.Panel断面4.TabIndex = 407
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(13, 5)
        Me.Label307.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(52, 15)
        Me.Label307.TabIndex = 13
        Me.Label307.Text = "断面④"
        '
        'Txtピッチ断2前
        '
        Me.Txtピッチ断2前.Location = New System.Drawing.Point(318, 71)
        Me.Txtピッチ断2前.Name = "Txtピッチ断2前"
        Me.Txtピッチ断2前.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断2前.TabIndex = 9
        '
        'Txtピッチ断3前
        '
        Me.Txtピッチ断3前.Location = New System.Drawing.Point(396, 71)
        Me.Txtピッチ断3前.Name = "Txtピッチ断3前"
        Me.Txtピッチ断3前.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断3前.TabIndex = 10
        '
        'Txtピッチ断4前
        '
        Me.Txtピッチ断4前.Location = New System.Drawing.Point(474, 71)
        Me.Txtピッチ断4前.Name = "Txtピッチ断4前"
        Me.Txtピッチ断4前.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断4前.TabIndex = 11
        '
        'Cmb種1断2前
        '
        Me.Cmb種1断2前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断2前.FormattingEnabled = True
        Me.Cmb種1断2前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断2前.Location = New System.Drawing.Point(318, 23)
        Me.Cmb種1断2前.Name = "Cmb種1断2前"
        Me.Cmb種1断2前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断2前.TabIndex = 1
        '
        'Cmb種2断2前
        '
        Me.Cmb種2断2前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断2前.FormattingEnabled = True
        Me.Cmb種2断2前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断2前.Location = New System.Drawing.Point(318, 47)
        Me.Cmb種2断2前.Name = "Cmb種2断2前"
        Me.Cmb種2断2前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断2前.TabIndex = 5
        '
        'Cmb種1断1前
        '
        Me.Cmb種1断1前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断1前.FormattingEnabled = True
        Me.Cmb種1断1前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断1前.Location = New System.Drawing.Point(240, 23)
        Me.Cmb種1断1前.Name = "Cmb種1断1前"
        Me.Cmb種1断1前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断1前.TabIndex = 0
        '
        'Cmb種1断3前
        '
        Me.Cmb種1断3前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断3前.FormattingEnabled = True
        Me.Cmb種1断3前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断3前.Location = New System.Drawing.Point(396, 23)
        Me.Cmb種1断3前.Name = "Cmb種1断3前"
        Me.Cmb種1断3前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断3前.TabIndex = 2
        '
        'Cmb種2断3前
        '
        Me.Cmb種2断3前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断3前.FormattingEnabled = True
        Me.Cmb種2断3前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断3前.Location = New System.Drawing.Point(396, 47)
        Me.Cmb種2断3前.Name = "Cmb種2断3前"
        Me.Cmb種2断3前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断3前.TabIndex = 6
        '
        'Cmb種1断4前
        '
        Me.Cmb種1断4前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断4前.FormattingEnabled = True
        Me.Cmb種1断4前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断4前.Location = New System.Drawing.Point(474, 23)
        Me.Cmb種1断4前.Name = "Cmb種1断4前"
        Me.Cmb種1断4前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種1断4前.TabIndex = 3
        '
        'Cmb種2断4前
        '
        Me.Cmb種2断4前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断4前.FormattingEnabled = True
        Me.Cmb種2断4前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断4前.Location = New System.Drawing.Point(474, 47)
        Me.Cmb種2断4前.Name = "Cmb種2断4前"
        Me.Cmb種2断4前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断4前.TabIndex = 7
        '
        'Cmb種2断1前
        '
        Me.Cmb種2断1前.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断1前.FormattingEnabled = True
        Me.Cmb種2断1前.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断1前.Location = New System.Drawing.Point(240, 47)
        Me.Cmb種2断1前.Name = "Cmb種2断1前"
        Me.Cmb種2断1前.Size = New System.Drawing.Size(79, 23)
        Me.Cmb種2断1前.TabIndex = 4
        '
        'Txtピッチ断1前
        '
        Me.Txtピッチ断1前.Location = New System.Drawing.Point(240, 71)
        Me.Txtピッチ断1前.Name = "Txtピッチ断1前"
        Me.Txtピッチ断1前.Size = New System.Drawing.Size(79, 22)
        Me.Txtピッチ断1前.TabIndex = 8
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label320)
        Me.Panel69.Location = New System.Drawing.Point(243, 304)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(312, 24)
        Me.Panel69.TabIndex = 436
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.ForeColor = System.Drawing.Color.Blue
        Me.Label320.Location = New System.Drawing.Point(133, 4)
        Me.Label320.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(47, 15)
        Me.Label320.TabIndex = 20
        Me.Label320.Text = "常　時"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label315)
        Me.Panel67.Location = New System.Drawing.Point(5, 304)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(239, 24)
        Me.Panel67.TabIndex = 433
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.ForeColor = System.Drawing.Color.Blue
        Me.Label315.Location = New System.Drawing.Point(3, 4)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(68, 15)
        Me.Label315.TabIndex = 20
        Me.Label315.Text = "《使用性》"
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label312)
        Me.Panel61.Location = New System.Drawing.Point(5, 96)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(239, 24)
        Me.Panel61.TabIndex = 432
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.ForeColor = System.Drawing.Color.Blue
        Me.Label312.Location = New System.Drawing.Point(3, 4)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(138, 15)
        Me.Label312.TabIndex = 20
        Me.Label312.Text = "《安全性(断面破壊)》"
        '
        'Panel限使Vcd前
        '
        Me.Panel限使Vcd前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使Vcd前.Controls.Add(Me.Label357)
        Me.Panel限使Vcd前.Controls.Add(Me.Label366)
        Me.Panel限使Vcd前.Location = New System.Drawing.Point(5, 465)
        Me.Panel限使Vcd前.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使Vcd前.Name = "Panel限使Vcd前"
        Me.Panel限使Vcd前.Size = New System.Drawing.Size(239, 24)
        Me.Panel限使Vcd前.TabIndex = 430
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(145, 4)
        Me.Label357.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(63, 15)
        Me.Label357.TabIndex = 391
        Me.Label357.Text = "Vcd (kN)"
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(3, 4)
        Me.Label366.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(77, 15)
        Me.Label366.TabIndex = 20
        Me.Label366.Text = "せん断耐力"
        '
        'Panel限使V判定前
        '
        Me.Panel限使V判定前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使V判定前.Controls.Add(Me.Label374)
        Me.Panel限使V判定前.Location = New System.Drawing.Point(5, 488)
        Me.Panel限使V判定前.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使V判定前.Name = "Panel限使V判定前"
        Me.Panel限使V判定前.Size = New System.Drawing.Size(239, 24)
        Me.Panel限使V判定前.TabIndex = 431
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(3, 4)
        Me.Label374.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(215, 15)
        Me.Label374.TabIndex = 20
        Me.Label374.Text = "判定              γi・Vd/Vcd≦1.0"
        '
        'Panel限使Vd前
        '
        Me.Panel限使Vd前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限使Vd前.Controls.Add(Me.Label355)
        Me.Panel限使Vd前.Controls.Add(Me.Label356)
        Me.Panel限使Vd前.Location = New System.Drawing.Point(5, 442)
        Me.Panel限使Vd前.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限使Vd前.Name = "Panel限使Vd前"
        Me.Panel限使Vd前.Size = New System.Drawing.Size(239, 24)
        Me.Panel限使Vd前.TabIndex = 427
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(145, 4)
        Me.Label355.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(55, 15)
        Me.Label355.TabIndex = 391
        Me.Label355.Text = "Vd (kN)"
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(3, 4)
        Me.Label356.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(62, 15)
        Me.Label356.TabIndex = 20
        Me.Label356.Text = "せん断力"
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Label358)
        Me.Panel94.Controls.Add(Me.Label359)
        Me.Panel94.Location = New System.Drawing.Point(5, 120)
        Me.Panel94.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(239, 24)
        Me.Panel94.TabIndex = 384
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(145, 4)
        Me.Label358.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(76, 15)
        Me.Label358.TabIndex = 390
        Me.Label358.Text = "Md (kN・m)"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(3, 4)
        Me.Label359.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(89, 15)
        Me.Label359.TabIndex = 20
        Me.Label359.Text = "曲げモーメント"
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Label360)
        Me.Panel95.Controls.Add(Me.Label361)
        Me.Panel95.Location = New System.Drawing.Point(5, 143)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(239, 24)
        Me.Panel95.TabIndex = 387
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(145, 4)
        Me.Label360.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(48, 15)
        Me.Label360.TabIndex = 391
        Me.Label360.Text = "d (cm)"
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(3, 4)
        Me.Label361.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(52, 15)
        Me.Label361.TabIndex = 20
        Me.Label361.Text = "有効高"
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Label362)
        Me.Panel96.Controls.Add(Me.Label363)
        Me.Panel96.Location = New System.Drawing.Point(5, 166)
        Me.Panel96.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(239, 24)
        Me.Panel96.TabIndex = 389
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(145, 4)
        Me.Label362.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(65, 15)
        Me.Label362.TabIndex = 391
        Me.Label362.Text = "As (cm2)"
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(3, 4)
        Me.Label363.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(52, 15)
        Me.Label363.TabIndex = 20
        Me.Label363.Text = "鉄筋量"
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label364)
        Me.Panel97.Controls.Add(Me.Label365)
        Me.Panel97.Location = New System.Drawing.Point(5, 189)
        Me.Panel97.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(239, 24)
        Me.Panel97.TabIndex = 390
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(145, 4)
        Me.Label364.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(84, 15)
        Me.Label364.TabIndex = 391
        Me.Label364.Text = "Mud (kN・m)"
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(3, 4)
        Me.Label365.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(67, 15)
        Me.Label365.TabIndex = 20
        Me.Label365.Text = "断面耐力"
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label367)
        Me.Panel98.Location = New System.Drawing.Point(5, 212)
        Me.Panel98.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(239, 24)
        Me.Panel98.TabIndex = 391
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(3, 4)
        Me.Label367.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(219, 15)
        Me.Label367.TabIndex = 20
        Me.Label367.Text = "判定              γi・Md/Mud≦1.0"
        '
        'Panel限終Vd前
        '
        Me.Panel限終Vd前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終Vd前.Controls.Add(Me.Label368)
        Me.Panel限終Vd前.Controls.Add(Me.Label369)
        Me.Panel限終Vd前.Location = New System.Drawing.Point(5, 235)
        Me.Panel限終Vd前.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終Vd前.Name = "Panel限終Vd前"
        Me.Panel限終Vd前.Size = New System.Drawing.Size(239, 24)
        Me.Panel限終Vd前.TabIndex = 392
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(145, 4)
        Me.Label368.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(60, 15)
        Me.Label368.TabIndex = 391
        Me.Label368.Text = "Vd　(kN)"
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(3, 4)
        Me.Label369.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(62, 15)
        Me.Label369.TabIndex = 20
        Me.Label369.Text = "せん断力"
        '
        'Panel限終Vcd前
        '
        Me.Panel限終Vcd前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終Vcd前.Controls.Add(Me.Label371)
        Me.Panel限終Vcd前.Controls.Add(Me.Label372)
        Me.Panel限終Vcd前.Location = New System.Drawing.Point(5, 258)
        Me.Panel限終Vcd前.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終Vcd前.Name = "Panel限終Vcd前"
        Me.Panel限終Vcd前.Size = New System.Drawing.Size(239, 24)
        Me.Panel限終Vcd前.TabIndex = 393
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(145, 4)
        Me.Label371.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(63, 15)
        Me.Label371.TabIndex = 391
        Me.Label371.Text = "Vcd (kN)"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(3, 4)
        Me.Label372.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(77, 15)
        Me.Label372.TabIndex = 20
        Me.Label372.Text = "せん断耐力"
        '
        'Panel限終V判定前
        '
        Me.Panel限終V判定前.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終V判定前.Controls.Add(Me.LblPanel限終前陸V判定)
        Me.Panel限終V判定前.Location = New System.Drawing.Point(5, 281)
        Me.Panel限終V判定前.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終V判定前.Name = "Panel限終V判定前"
        Me.Panel限終V判定前.Size = New System.Drawing.Size(239, 24)
        Me.Panel限終V判定前.TabIndex = 394
        '
        'LblPanel限終前陸V判定
        '
        Me.LblPanel限終前陸V判定.AutoSize = True
        Me.LblPanel限終前陸V判定.Location = New System.Drawing.Point(3, 4)
        Me.LblPanel限終前陸V判定.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPanel限終前陸V判定.Name = "LblPanel限終前陸V判定"
        Me.LblPanel限終前陸V判定.Size = New System.Drawing.Size(215, 15)
        Me.LblPanel限終前陸V判定.TabIndex = 20
        Me.LblPanel限終前陸V判定.Text = "判定              γi・Vd/Vcd≦1.0"
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Label377)
        Me.Panel105.Controls.Add(Me.Label378)
        Me.Panel105.Location = New System.Drawing.Point(5, 327)
        Me.Panel105.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(239, 24)
        Me.Panel105.TabIndex = 395
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(145, 4)
        Me.Label377.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(76, 15)
        Me.Label377.TabIndex = 391
        Me.Label377.Text = "Md (kN・m)"
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(3, 4)
        Me.Label378.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(89, 15)
        Me.Label378.TabIndex = 20
        Me.Label378.Text = "曲げモーメント"
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Label380)
        Me.Panel107.Controls.Add(Me.Label381)
        Me.Panel107.Location = New System.Drawing.Point(5, 350)
        Me.Panel107.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(239, 24)
        Me.Panel107.TabIndex = 396
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(141, 4)
        Me.Label380.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(100, 15)
        Me.Label380.TabIndex = 391
        Me.Label380.Text = "σse (N/mm2)"
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(3, 4)
        Me.Label381.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(109, 15)
        Me.Label381.TabIndex = 20
        Me.Label381.Text = "鉄筋の増加応力"
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Label384)
        Me.Panel110.Controls.Add(Me.Label385)
        Me.Panel110.Location = New System.Drawing.Point(5, 373)
        Me.Panel110.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(239, 24)
        Me.Panel110.TabIndex = 398
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(145, 4)
        Me.Label384.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(68, 15)
        Me.Label384.TabIndex = 391
        Me.Label384.Text = "wlim (cm)"
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(3, 4)
        Me.Label385.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(104, 15)
        Me.Label385.TabIndex = 20
        Me.Label385.Text = "許容ひび割れ幅"
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Label386)
        Me.Panel111.Controls.Add(Me.Label387)
        Me.Panel111.Location = New System.Drawing.Point(5, 396)
        Me.Panel111.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(239, 24)
        Me.Panel111.TabIndex = 399
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(145, 4)
        Me.Label386.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(51, 15)
        Me.Label386.TabIndex = 391
        Me.Label386.Text = "w (cm)"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(3, 4)
        Me.Label387.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(99, 15)
        Me.Label387.TabIndex = 20
        Me.Label387.Text = "判定(w≦wlim)"
        '
        'Pnl配筋許容前
        '
        Me.Pnl配筋許容前.Controls.Add(Me.Panel63)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel59)
        Me.Pnl配筋許容前.Controls.Add(Me.Label383)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel許容値τ0前壁)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel64)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel許τ0前壁)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel66)
        Me.Pnl配筋許容前.Controls.Add(Me.Label119)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel147)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel132)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel45)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel46)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel47)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel48)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel49)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel50)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel51)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel52)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel53)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel54)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel55)
        Me.Pnl配筋許容前.Controls.Add(Me.Panel56)
        Me.Pnl配筋許容前.Controls.Add(Me.AeC_GRID許容前壁)
        Me.Pnl配筋許容前.Location = New System.Drawing.Point(6, 6)
        Me.Pnl配筋許容前.Name = "Pnl配筋許容前"
        Me.Pnl配筋許容前.Size = New System.Drawing.Size(653, 515)
        Me.Pnl配筋許容前.TabIndex = 429
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label308)
        Me.Panel63.Location = New System.Drawing.Point(555, 326)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(94, 24)
        Me.Panel63.TabIndex = 408
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(7, 5)
        Me.Label308.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(82, 15)
        Me.Label308.TabIndex = 13
        Me.Label308.Text = "許容応力度"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Lblσs前)
        Me.Panel59.Location = New System.Drawing.Point(555, 349)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(94, 24)
        Me.Panel59.TabIndex = 424
        '
        'Lblσs前
        '
        Me.Lblσs前.AutoSize = True
        Me.Lblσs前.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblσs前.Location = New System.Drawing.Point(13, 5)
        Me.Lblσs前.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblσs前.Name = "Lblσs前"
        Me.Lblσs前.Size = New System.Drawing.Size(47, 15)
        Me.Lblσs前.TabIndex = 13
        Me.Lblσs前.Text = "176.0"
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label383.Location = New System.Drawing.Point(8, 479)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(136, 15)
        Me.Label383.TabIndex = 430
        Me.Label383.Text = "※裏に限界パネルあり"
        Me.Label383.Visible = False
        '
        'Panel許容値τ0前壁
        '
        Me.Panel許容値τ0前壁.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許容値τ0前壁.Controls.Add(Me.Lblτ0前)
        Me.Panel許容値τ0前壁.Location = New System.Drawing.Point(555, 418)
        Me.Panel許容値τ0前壁.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許容値τ0前壁.Name = "Panel許容値τ0前壁"
        Me.Panel許容値τ0前壁.Size = New System.Drawing.Size(94, 24)
        Me.Panel許容値τ0前壁.TabIndex = 428
        '
        'Lblτ0前
        '
        Me.Lblτ0前.AutoSize = True
        Me.Lblτ0前.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτ0前.Location = New System.Drawing.Point(13, 5)
        Me.Lblτ0前.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτ0前.Name = "Lblτ0前"
        Me.Lblτ0前.Size = New System.Drawing.Size(39, 15)
        Me.Lblτ0前.TabIndex = 13
        Me.Lblτ0前.Text = "0.90"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Lbσc前)
        Me.Panel64.Location = New System.Drawing.Point(555, 372)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(94, 24)
        Me.Panel64.TabIndex = 425
        '
        'Lbσc前
        '
        Me.Lbσc前.AutoSize = True
        Me.Lbσc前.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbσc前.Location = New System.Drawing.Point(13, 5)
        Me.Lbσc前.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbσc前.Name = "Lbσc前"
        Me.Lbσc前.Size = New System.Drawing.Size(31, 15)
        Me.Lbσc前.TabIndex = 13
        Me.Lbσc前.Text = "9.0"
        '
        'Panel許τ0前壁
        '
        Me.Panel許τ0前壁.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許τ0前壁.Controls.Add(Me.Label277)
        Me.Panel許τ0前壁.Controls.Add(Me.Label304)
        Me.Panel許τ0前壁.Location = New System.Drawing.Point(5, 418)
        Me.Panel許τ0前壁.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許τ0前壁.Name = "Panel許τ0前壁"
        Me.Panel許τ0前壁.Size = New System.Drawing.Size(239, 24)
        Me.Panel許τ0前壁.TabIndex = 427
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(145, 4)
        Me.Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(93, 15)
        Me.Label277.TabIndex = 391
        Me.Label277.Text = "τ0 (N/mm2)"
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(3, 4)
        Me.Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(131, 15)
        Me.Label304.TabIndex = 20
        Me.Label304.Text = "ｺﾝｸﾘｰﾄ付着応力度"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Lblτc前)
        Me.Panel66.Location = New System.Drawing.Point(555, 395)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(94, 24)
        Me.Panel66.TabIndex = 426
        '
        'Lblτc前
        '
        Me.Lblτc前.AutoSize = True
        Me.Lblτc前.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτc前.Location = New System.Drawing.Point(13, 5)
        Me.Lblτc前.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτc前.Name = "Lblτc前"
        Me.Lblτc前.Size = New System.Drawing.Size(39, 15)
        Me.Lblτc前.TabIndex = 13
        Me.Lblτc前.Text = "0.90"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label119.Location = New System.Drawing.Point(8, 453)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(365, 15)
        Me.Label119.TabIndex = 61
        Me.Label119.Text = "※許容の場合も、前壁と底版を海側と陸側に分けることとした"
        Me.Label119.Visible = False
        '
        'Panel147
        '
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.Label273)
        Me.Panel147.Controls.Add(Me.Label288)
        Me.Panel147.Location = New System.Drawing.Point(5, 96)
        Me.Panel147.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(239, 24)
        Me.Panel147.TabIndex = 384
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(145, 4)
        Me.Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(69, 15)
        Me.Label273.TabIndex = 390
        Me.Label273.Text = "M (kN・m)"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(3, 4)
        Me.Label288.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(89, 15)
        Me.Label288.TabIndex = 20
        Me.Label288.Text = "曲げモーメント"
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.Label274)
        Me.Panel132.Controls.Add(Me.Label278)
        Me.Panel132.Location = New System.Drawing.Point(5, 119)
        Me.Panel132.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(239, 24)
        Me.Panel132.TabIndex = 387
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(145, 4)
        Me.Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(48, 15)
        Me.Label274.TabIndex = 391
        Me.Label274.Text = "S (kN)"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(3, 4)
        Me.Label278.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(62, 15)
        Me.Label278.TabIndex = 20
        Me.Label278.Text = "せん断力"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label275)
        Me.Panel45.Controls.Add(Me.Label276)
        Me.Panel45.Location = New System.Drawing.Point(5, 142)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(239, 24)
        Me.Panel45.TabIndex = 389
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(145, 4)
        Me.Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(48, 15)
        Me.Label275.TabIndex = 391
        Me.Label275.Text = "b (cm)"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(3, 4)
        Me.Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(52, 15)
        Me.Label276.TabIndex = 20
        Me.Label276.Text = "単位幅"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label279)
        Me.Panel46.Controls.Add(Me.Label280)
        Me.Panel46.Location = New System.Drawing.Point(5, 165)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(239, 24)
        Me.Panel46.TabIndex = 390
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(145, 4)
        Me.Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(49, 15)
        Me.Label279.TabIndex = 391
        Me.Label279.Text = "h (cm)"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(3, 4)
        Me.Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(37, 15)
        Me.Label280.TabIndex = 20
        Me.Label280.Text = "版厚"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label281)
        Me.Panel47.Controls.Add(Me.Label282)
        Me.Panel47.Location = New System.Drawing.Point(5, 188)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(239, 24)
        Me.Panel47.TabIndex = 391
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(145, 4)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(51, 15)
        Me.Label281.TabIndex = 391
        Me.Label281.Text = "d' (cm)"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(3, 4)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(70, 15)
        Me.Label282.TabIndex = 20
        Me.Label282.Text = "鉄筋かぶり"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label283)
        Me.Panel48.Controls.Add(Me.Label284)
        Me.Panel48.Location = New System.Drawing.Point(5, 211)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(239, 24)
        Me.Panel48.TabIndex = 392
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(145, 4)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(53, 15)
        Me.Label283.TabIndex = 391
        Me.Label283.Text = "d　(cm)"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(3, 4)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(62, 15)
        Me.Label284.TabIndex = 20
        Me.Label284.Text = "有効高さ"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label285)
        Me.Panel49.Controls.Add(Me.Label286)
        Me.Panel49.Location = New System.Drawing.Point(5, 234)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(239, 24)
        Me.Panel49.TabIndex = 393
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(145, 4)
        Me.Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(65, 15)
        Me.Label285.TabIndex = 391
        Me.Label285.Text = "As (cm2)"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(3, 4)
        Me.Label286.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(52, 15)
        Me.Label286.TabIndex = 20
        Me.Label286.Text = "鉄筋量"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label287)
        Me.Panel50.Controls.Add(Me.Label289)
        Me.Panel50.Location = New System.Drawing.Point(5, 257)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(239, 24)
        Me.Panel50.TabIndex = 394
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(145, 4)
        Me.Label287.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(51, 15)
        Me.Label287.TabIndex = 391
        Me.Label287.Text = "U (cm)"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(3, 4)
        Me.Label289.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(67, 15)
        Me.Label289.TabIndex = 20
        Me.Label289.Text = "鉄筋周長"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label290)
        Me.Panel51.Controls.Add(Me.Label291)
        Me.Panel51.Location = New System.Drawing.Point(5, 280)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(239, 24)
        Me.Panel51.TabIndex = 395
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(145, 4)
        Me.Label290.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(14, 15)
        Me.Label290.TabIndex = 391
        Me.Label290.Text = "p"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(3, 4)
    End Sub
End Class
