Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windowsフォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Me.Label418.Size = New System.Drawing.Size(84, 15)
        Me.Label418.TabIndex = 391
        Me.Label418.Text = "Mud (kN・m)"
        Me.Label419.AutoSize = True
        Me.Label419.Location = New System.Drawing.Point(3, 4)
        Me.Label419.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(67, 15)
        Me.Label419.TabIndex = 20
        Me.Label419.Text = "断面耐力"
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.Label420)
        Me.Panel131.Location = New System.Drawing.Point(5, 212)
        Me.Panel131.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(239, 24)
        Me.Panel131.TabIndex = 391
        '
        'Label420
        '
        Me.Label420.AutoSize = True
        Me.Label420.Location = New System.Drawing.Point(3, 4)
        Me.Label420.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(219, 15)
        Me.Label420.TabIndex = 20
        Me.Label420.Text = "判定              γi・Md/Mud≦1.0"
        '
        'Panel限終Vd底
        '
        Me.Panel限終Vd底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終Vd底.Controls.Add(Me.Label421)
        Me.Panel限終Vd底.Controls.Add(Me.Label422)
        Me.Panel限終Vd底.Location = New System.Drawing.Point(5, 235)
        Me.Panel限終Vd底.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終Vd底.Name = "Panel限終Vd底"
        Me.Panel限終Vd底.Size = New System.Drawing.Size(239, 24)
        Me.Panel限終Vd底.TabIndex = 392
        '
        'Label421
        '
        Me.Label421.AutoSize = True
        Me.Label421.Location = New System.Drawing.Point(145, 4)
        Me.Label421.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(60, 15)
        Me.Label421.TabIndex = 391
        Me.Label421.Text = "Vd　(kN)"
        '
        'Label422
        '
        Me.Label422.AutoSize = True
        Me.Label422.Location = New System.Drawing.Point(3, 4)
        Me.Label422.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(62, 15)
        Me.Label422.TabIndex = 20
        Me.Label422.Text = "せん断力"
        '
        'Panel限終Vcd底
        '
        Me.Panel限終Vcd底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終Vcd底.Controls.Add(Me.Label423)
        Me.Panel限終Vcd底.Controls.Add(Me.Label424)
        Me.Panel限終Vcd底.Location = New System.Drawing.Point(5, 258)
        Me.Panel限終Vcd底.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終Vcd底.Name = "Panel限終Vcd底"
        Me.Panel限終Vcd底.Size = New System.Drawing.Size(239, 24)
        Me.Panel限終Vcd底.TabIndex = 393
        '
        'Label423
        '
        Me.Label423.AutoSize = True
        Me.Label423.Location = New System.Drawing.Point(145, 4)
        Me.Label423.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(63, 15)
        Me.Label423.TabIndex = 391
        Me.Label423.Text = "Vcd (kN)"
        '
        'Label424
        '
        Me.Label424.AutoSize = True
        Me.Label424.Location = New System.Drawing.Point(3, 4)
        Me.Label424.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(77, 15)
        Me.Label424.TabIndex = 20
        Me.Label424.Text = "せん断耐力"
        '
        'Panel限終V判定底
        '
        Me.Panel限終V判定底.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel限終V判定底.Controls.Add(Me.Label425)
        Me.Panel限終V判定底.Location = New System.Drawing.Point(5, 281)
        Me.Panel限終V判定底.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel限終V判定底.Name = "Panel限終V判定底"
        Me.Panel限終V判定底.Size = New System.Drawing.Size(239, 24)
        Me.Panel限終V判定底.TabIndex = 394
        '
        'Label425
        '
        Me.Label425.AutoSize = True
        Me.Label425.Location = New System.Drawing.Point(3, 4)
        Me.Label425.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(215, 15)
        Me.Label425.TabIndex = 20
        Me.Label425.Text = "判定              γi・Vd/Vcd≦1.0"
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Label426)
        Me.Panel136.Controls.Add(Me.Label427)
        Me.Panel136.Location = New System.Drawing.Point(5, 327)
        Me.Panel136.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(239, 24)
        Me.Panel136.TabIndex = 395
        '
        'Label426
        '
        Me.Label426.AutoSize = True
        Me.Label426.Location = New System.Drawing.Point(145, 4)
        Me.Label426.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(76, 15)
        Me.Label426.TabIndex = 391
        Me.Label426.Text = "Md (kN・m)"
        '
        'Label427
        '
        Me.Label427.AutoSize = True
        Me.Label427.Location = New System.Drawing.Point(3, 4)
        Me.Label427.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(89, 15)
        Me.Label427.TabIndex = 20
        Me.Label427.Text = "曲げモーメント"
        '
        'Panel137
        '
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.Label428)
        Me.Panel137.Controls.Add(Me.Label429)
        Me.Panel137.Location = New System.Drawing.Point(5, 350)
        Me.Panel137.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(239, 24)
        Me.Panel137.TabIndex = 396
        '
        'Label428
        '
        Me.Label428.AutoSize = True
        Me.Label428.Location = New System.Drawing.Point(141, 4)
        Me.Label428.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(100, 15)
        Me.Label428.TabIndex = 391
        Me.Label428.Text = "σse (N/mm2)"
        '
        'Label429
        '
        Me.Label429.AutoSize = True
        Me.Label429.Location = New System.Drawing.Point(3, 4)
        Me.Label429.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(109, 15)
        Me.Label429.TabIndex = 20
        Me.Label429.Text = "鉄筋の増加応力"
        '
        'Panel139
        '
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.Label432)
        Me.Panel139.Controls.Add(Me.Label433)
        Me.Panel139.Location = New System.Drawing.Point(5, 373)
        Me.Panel139.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(239, 24)
        Me.Panel139.TabIndex = 399
        '
        'Label432
        '
        Me.Label432.AutoSize = True
        Me.Label432.Location = New System.Drawing.Point(145, 4)
        Me.Label432.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(68, 15)
        Me.Label432.TabIndex = 391
        Me.Label432.Text = "wlim (cm)"
        '
        'Label433
        '
        Me.Label433.AutoSize = True
        Me.Label433.Location = New System.Drawing.Point(3, 4)
        Me.Label433.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(104, 15)
        Me.Label433.TabIndex = 20
        Me.Label433.Text = "許容ひび割れ幅"
        '
        'TabPage底版下側
        '
        Me.TabPage底版下側.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage底版下側.Location = New System.Drawing.Point(4, 22)
        Me.TabPage底版下側.Name = "TabPage底版下側"
        Me.TabPage底版下側.Size = New System.Drawing.Size(331, 52)
        Me.TabPage底版下側.TabIndex = 4
        Me.TabPage底版下側.Tag = "3"
        Me.TabPage底版下側.Text = "底版(下側)"
        '
        'TabPageフーチング
        '
        Me.TabPageフーチング.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPageフーチング.Controls.Add(Me.Pnl配筋限界フ)
        Me.TabPageフーチング.Controls.Add(Me.Pnl配筋許容フ)
        Me.TabPageフーチング.Location = New System.Drawing.Point(4, 22)
        Me.TabPageフーチング.Name = "TabPageフーチング"
        Me.TabPageフーチング.Size = New System.Drawing.Size(331, 52)
        Me.TabPageフーチング.TabIndex = 5
        Me.TabPageフーチング.Tag = "4"
        Me.TabPageフーチング.Text = "フーチング"
        '
        'Pnl配筋限界フ
        '
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel134)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel103)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel104)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel106)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel169)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel170)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel198)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel199)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel200)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel201)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel206)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel207)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel208)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel209)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel210)
        Me.Pnl配筋限界フ.Controls.Add(Me.AeC_GRID限界使用せん断フーチング)
        Me.Pnl配筋限界フ.Controls.Add(Me.AeC_GRID限界終局せん断フーチング)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel73)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel172)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel177)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel178)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel179)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel181)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel183)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel184)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel185)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel186)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel187)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel191)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel192)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel194)
        Me.Pnl配筋限界フ.Controls.Add(Me.AeC_GRID限界使用フーチング)
        Me.Pnl配筋限界フ.Controls.Add(Me.AeC_GRID限界終局フーチング)
        Me.Pnl配筋限界フ.Controls.Add(Me.Panel補強筋)
        Me.Pnl配筋限界フ.Location = New System.Drawing.Point(524, 6)
        Me.Pnl配筋限界フ.Name = "Pnl配筋限界フ"
        Me.Pnl配筋限界フ.Size = New System.Drawing.Size(896, 566)
        Me.Pnl配筋限界フ.TabIndex = 431
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.Label430)
        Me.Panel134.Controls.Add(Me.Label431)
        Me.Panel134.Location = New System.Drawing.Point(5, 396)
        Me.Panel134.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(239, 24)
        Me.Panel134.TabIndex = 462
        '
        'Label430
        '
        Me.Label430.AutoSize = True
        Me.Label430.Location = New System.Drawing.Point(145, 4)
        Me.Label430.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(51, 15)
        Me.Label430.TabIndex = 391
        Me.Label430.Text = "w (cm)"
        '
        'Label431
        '
        Me.Label431.AutoSize = True
        Me.Label431.Location = New System.Drawing.Point(3, 4)
        Me.Label431.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(99, 15)
        Me.Label431.TabIndex = 20
        Me.Label431.Text = "判定(w≦wlim)"
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Label319)
        Me.Panel103.Location = New System.Drawing.Point(790, 96)
        Me.Panel103.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(79, 24)
        Me.Panel103.TabIndex = 460
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.ForeColor = System.Drawing.Color.Blue
        Me.Label319.Location = New System.Drawing.Point(6, 4)
        Me.Label319.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(52, 15)
        Me.Label319.TabIndex = 20
        Me.Label319.Text = "地震時"
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label321)
        Me.Panel104.Location = New System.Drawing.Point(712, 304)
        Me.Panel104.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(79, 24)
        Me.Panel104.TabIndex = 459
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.ForeColor = System.Drawing.Color.Blue
        Me.Label321.Location = New System.Drawing.Point(16, 4)
        Me.Label321.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(47, 15)
        Me.Label321.TabIndex = 20
        Me.Label321.Text = "常　時"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Label439)
        Me.Panel106.Location = New System.Drawing.Point(712, 96)
        Me.Panel106.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(79, 24)
        Me.Panel106.TabIndex = 458
        '
        'Label439
        '
        Me.Label439.AutoSize = True
        Me.Label439.ForeColor = System.Drawing.Color.Blue
        Me.Label439.Location = New System.Drawing.Point(16, 4)
        Me.Label439.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(47, 15)
        Me.Label439.TabIndex = 20
        Me.Label439.Text = "常　時"
        '
        'Panel169
        '
        Me.Panel169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel169.Controls.Add(Me.Label475)
        Me.Panel169.Location = New System.Drawing.Point(474, 304)
        Me.Panel169.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel169.Name = "Panel169"
        Me.Panel169.Size = New System.Drawing.Size(239, 24)
        Me.Panel169.TabIndex = 456
        '
        'Label475
        '
        Me.Label475.AutoSize = True
        Me.Label475.ForeColor = System.Drawing.Color.Blue
        Me.Label475.Location = New System.Drawing.Point(3, 4)
        Me.Label475.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(116, 15)
        Me.Label475.TabIndex = 20
        Me.Label475.Text = "《使用性：せん断》"
        '
        'Panel170
        '
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.Label476)
        Me.Panel170.Location = New System.Drawing.Point(474, 96)
        Me.Panel170.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(239, 24)
        Me.Panel170.TabIndex = 455
        '
        'Label476
        '
        Me.Label476.AutoSize = True
        Me.Label476.ForeColor = System.Drawing.Color.Blue
        Me.Label476.Location = New System.Drawing.Point(3, 4)
        Me.Label476.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(186, 15)
        Me.Label476.TabIndex = 20
        Me.Label476.Text = "《安全性(断面破壊)：せん断》"
        '
        'Panel198
        '
        Me.Panel198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel198.Controls.Add(Me.Label519)
        Me.Panel198.Controls.Add(Me.Label520)
        Me.Panel198.Location = New System.Drawing.Point(474, 120)
        Me.Panel198.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel198.Name = "Panel198"
        Me.Panel198.Size = New System.Drawing.Size(239, 24)
        Me.Panel198.TabIndex = 438
        '
        'Label519
        '
        Me.Label519.AutoSize = True
        Me.Label519.Location = New System.Drawing.Point(145, 4)
        Me.Label519.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(55, 15)
        Me.Label519.TabIndex = 390
        Me.Label519.Text = "Vd (kN)"
        '
        'Label520
        '
        Me.Label520.AutoSize = True
        Me.Label520.Location = New System.Drawing.Point(3, 4)
        Me.Label520.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(62, 15)
        Me.Label520.TabIndex = 20
        Me.Label520.Text = "せん断力"
        '
        'Panel199
        '
        Me.Panel199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel199.Controls.Add(Me.LblVcdVydVdd)
        Me.Panel199.Location = New System.Drawing.Point(474, 143)
        Me.Panel199.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel199.Name = "Panel199"
        Me.Panel199.Size = New System.Drawing.Size(239, 24)
        Me.Panel199.TabIndex = 439
        '
        'LblVcdVydVdd
        '
        Me.LblVcdVydVdd.AutoSize = True
        Me.LblVcdVydVdd.Location = New System.Drawing.Point(145, 4)
        Me.LblVcdVydVdd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVcdVydVdd.Name = "LblVcdVydVdd"
        Me.LblVcdVydVdd.Size = New System.Drawing.Size(58, 15)
        Me.LblVcdVydVdd.TabIndex = 391
        Me.LblVcdVydVdd.Text = "Vcd(kN)"
        '
        'Panel200
        '
        Me.Panel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel200.Controls.Add(Me.Label523)
        Me.Panel200.Location = New System.Drawing.Point(474, 166)
        Me.Panel200.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel200.Name = "Panel200"
        Me.Panel200.Size = New System.Drawing.Size(239, 24)
        Me.Panel200.TabIndex = 440
        '
        'Label523
        '
        Me.Label523.AutoSize = True
        Me.Label523.Location = New System.Drawing.Point(145, 4)
        Me.Label523.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(25, 15)
        Me.Label523.TabIndex = 391
        Me.Label523.Text = "γi"
        '
        'Panel201
        '
        Me.Panel201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel201.Controls.Add(Me.LblBtn1)
        Me.Panel201.Location = New System.Drawing.Point(474, 189)
        Me.Panel201.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel201.Name = "Panel201"
        Me.Panel201.Size = New System.Drawing.Size(239, 24)
        Me.Panel201.TabIndex = 441
        '
        'LblBtn1
        '
        Me.LblBtn1.AutoSize = True
        Me.LblBtn1.Location = New System.Drawing.Point(3, 4)
        Me.LblBtn1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBtn1.Name = "LblBtn1"
        Me.LblBtn1.Size = New System.Drawing.Size(215, 15)
        Me.LblBtn1.TabIndex = 391
        Me.LblBtn1.Text = "判定              γi・Vd/Vcd≦1.0"
        '
        'Panel206
        '
        Me.Panel206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel206.Controls.Add(Me.Label533)
        Me.Panel206.Controls.Add(Me.Label534)
        Me.Panel206.Location = New System.Drawing.Point(474, 327)
        Me.Panel206.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel206.Name = "Panel206"
        Me.Panel206.Size = New System.Drawing.Size(239, 24)
        Me.Panel206.TabIndex = 446
        '
        'Label533
        '
        Me.Label533.AutoSize = True
        Me.Label533.Location = New System.Drawing.Point(145, 4)
        Me.Label533.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label533.Name = "Label533"
        Me.Label533.Size = New System.Drawing.Size(55, 15)
        Me.Label533.TabIndex = 391
        Me.Label533.Text = "Vd (kN)"
        '
        'Label534
        '
        Me.Label534.AutoSize = True
        Me.Label534.Location = New System.Drawing.Point(3, 4)
        Me.Label534.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(62, 15)
        Me.Label534.TabIndex = 20
        Me.Label534.Text = "せん断力"
        '
        'Panel207
        '
        Me.Panel207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel207.Controls.Add(Me.Label535)
        Me.Panel207.Location = New System.Drawing.Point(474, 350)
        Me.Panel207.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel207.Name = "Panel207"
        Me.Panel207.Size = New System.Drawing.Size(239, 24)
        Me.Panel207.TabIndex = 447
        '
        'Label535
        '
        Me.Label535.AutoSize = True
        Me.Label535.Location = New System.Drawing.Point(145, 4)
        Me.Label535.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(58, 15)
        Me.Label535.TabIndex = 391
        Me.Label535.Text = "Vcd(kN)"
        '
        'Panel208
        '
        Me.Panel208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel208.Controls.Add(Me.Label537)
        Me.Panel208.Location = New System.Drawing.Point(474, 373)
        Me.Panel208.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel208.Name = "Panel208"
        Me.Panel208.Size = New System.Drawing.Size(239, 24)
        Me.Panel208.TabIndex = 448
        '
        'Label537
        '
        Me.Label537.AutoSize = True
        Me.Label537.Location = New System.Drawing.Point(145, 4)
        Me.Label537.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(58, 15)
        Me.Label537.TabIndex = 391
        Me.Label537.Text = "Vcd・0.7"
        '
        'Panel209
        '
        Me.Panel209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel209.Controls.Add(Me.LblBtn2)
        Me.Panel209.Location = New System.Drawing.Point(474, 396)
        Me.Panel209.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel209.Name = "Panel209"
        Me.Panel209.Size = New System.Drawing.Size(239, 24)
        Me.Panel209.TabIndex = 449
        '
        'LblBtn2
        '
        Me.LblBtn2.AutoSize = True
        Me.LblBtn2.Location = New System.Drawing.Point(145, 4)
        Me.LblBtn2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBtn2.Name = "LblBtn2"
        Me.LblBtn2.Size = New System.Drawing.Size(25, 15)
        Me.LblBtn2.TabIndex = 391
        Me.LblBtn2.Text = "γi"
        '
        'Panel210
        '
        Me.Panel210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel210.Controls.Add(Me.Panel193)
        Me.Panel210.Location = New System.Drawing.Point(474, 419)
        Me.Panel210.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel210.Name = "Panel210"
        Me.Panel210.Size = New System.Drawing.Size(239, 24)
        Me.Panel210.TabIndex = 450
        '
        'Panel193
        '
        Me.Panel193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel193.Controls.Add(Me.Label516)
        Me.Panel193.Controls.Add(Me.Label521)
        Me.Panel193.Location = New System.Drawing.Point(-1, -1)
        Me.Panel193.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel193.Name = "Panel193"
        Me.Panel193.Size = New System.Drawing.Size(239, 24)
        Me.Panel193.TabIndex = 450
        '
        'Label516
        '
        Me.Label516.AutoSize = True
        Me.Label516.Location = New System.Drawing.Point(3, 4)
        Me.Label516.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(217, 15)
        Me.Label516.TabIndex = 392
        Me.Label516.Text = "判定         γi・Vd/Vcd・0.7≦1.0"
        '
        'Label521
        '
        Me.Label521.AutoSize = True
        Me.Label521.Location = New System.Drawing.Point(145, 4)
        Me.Label521.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(30, 15)
        Me.Label521.TabIndex = 391
        Me.Label521.Text = "βn"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Label316)
        Me.Panel73.Location = New System.Drawing.Point(321, 96)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(79, 24)
        Me.Panel73.TabIndex = 437
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.ForeColor = System.Drawing.Color.Blue
        Me.Label316.Location = New System.Drawing.Point(6, 4)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(52, 15)
        Me.Label316.TabIndex = 20
        Me.Label316.Text = "地震時"
        '
        'Panel172
        '
        Me.Panel172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel172.Controls.Add(Me.Label483)
        Me.Panel172.Location = New System.Drawing.Point(243, 304)
        Me.Panel172.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel172.Name = "Panel172"
        Me.Panel172.Size = New System.Drawing.Size(79, 24)
        Me.Panel172.TabIndex = 436
        '
        'Label483
        '
        Me.Label483.AutoSize = True
        Me.Label483.ForeColor = System.Drawing.Color.Blue
        Me.Label483.Location = New System.Drawing.Point(16, 4)
        Me.Label483.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label483.Name = "Label483"
        Me.Label483.Size = New System.Drawing.Size(47, 15)
        Me.Label483.TabIndex = 20
        Me.Label483.Text = "常　時"
        '
        'Panel177
        '
        Me.Panel177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel177.Controls.Add(Me.Label484)
        Me.Panel177.Location = New System.Drawing.Point(243, 96)
        Me.Panel177.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel177.Name = "Panel177"
        Me.Panel177.Size = New System.Drawing.Size(79, 24)
        Me.Panel177.TabIndex = 435
        '
        'Label484
        '
        Me.Label484.AutoSize = True
        Me.Label484.ForeColor = System.Drawing.Color.Blue
        Me.Label484.Location = New System.Drawing.Point(16, 4)
        Me.Label484.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(47, 15)
        Me.Label484.TabIndex = 20
        Me.Label484.Text = "常　時"
        '
        'Panel178
        '
        Me.Panel178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel178.Controls.Add(Me.Label485)
        Me.Panel178.Location = New System.Drawing.Point(5, 304)
        Me.Panel178.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(239, 24)
        Me.Panel178.TabIndex = 433
        '
        'Label485
        '
        Me.Label485.AutoSize = True
        Me.Label485.ForeColor = System.Drawing.Color.Blue
        Me.Label485.Location = New System.Drawing.Point(3, 4)
        Me.Label485.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(103, 15)
        Me.Label485.TabIndex = 20
        Me.Label485.Text = "《使用性：曲げ》"
        '
        'Panel179
        '
        Me.Panel179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel179.Controls.Add(Me.Label486)
        Me.Panel179.Location = New System.Drawing.Point(5, 96)
        Me.Panel179.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel179.Name = "Panel179"
        Me.Panel179.Size = New System.Drawing.Size(239, 24)
        Me.Panel179.TabIndex = 432
        '
        'Label486
        '
        Me.Label486.AutoSize = True
        Me.Label486.ForeColor = System.Drawing.Color.Blue
        Me.Label486.Location = New System.Drawing.Point(3, 4)
        Me.Label486.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label486.Name = "Label486"
        Me.Label486.Size = New System.Drawing.Size(173, 15)
        Me.Label486.TabIndex = 20
        Me.Label486.Text = "《安全性(断面破壊)：曲げ》"
        '
        'Panel181
        '
        Me.Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel181.Controls.Add(Me.Label489)
        Me.Panel181.Location = New System.Drawing.Point(5, 419)
        Me.Panel181.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel181.Name = "Panel181"
        Me.Panel181.Size = New System.Drawing.Size(239, 24)
        Me.Panel181.TabIndex = 431
        '
        'Label489
        '
        Me.Label489.AutoSize = True
        Me.Label489.Location = New System.Drawing.Point(3, 4)
        Me.Label489.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(219, 15)
        Me.Label489.TabIndex = 20
        Me.Label489.Text = "判定(σc)        γi・σ'c≦0.4f'ck"
        '
        'Panel183
        '
        Me.Panel183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel183.Controls.Add(Me.Label492)
        Me.Panel183.Controls.Add(Me.Label493)
        Me.Panel183.Location = New System.Drawing.Point(5, 120)
        Me.Panel183.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel183.Name = "Panel183"
        Me.Panel183.Size = New System.Drawing.Size(239, 24)
        Me.Panel183.TabIndex = 384
        '
        'Label492
        '
        Me.Label492.AutoSize = True
        Me.Label492.Location = New System.Drawing.Point(145, 4)
        Me.Label492.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label492.Name = "Label492"
        Me.Label492.Size = New System.Drawing.Size(76, 15)
        Me.Label492.TabIndex = 390
        Me.Label492.Text = "Md (kN・m)"
        '
        'Label493
        '
        Me.Label493.AutoSize = True
        Me.Label493.Location = New System.Drawing.Point(3, 4)
        Me.Label493.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label493.Name = "Label493"
        Me.Label493.Size = New System.Drawing.Size(89, 15)
        Me.Label493.TabIndex = 20
        Me.Label493.Text = "曲げモーメント"
        '
        'Panel184
        '
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.Label494)
        Me.Panel184.Controls.Add(Me.Label495)
        Me.Panel184.Location = New System.Drawing.Point(5, 143)
        Me.Panel184.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(239, 24)
        Me.Panel184.TabIndex = 387
        '
        'Label494
        '
        Me.Label494.AutoSize = True
        Me.Label494.Location = New System.Drawing.Point(145, 4)
        Me.Label494.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(48, 15)
        Me.Label494.TabIndex = 391
        Me.Label494.Text = "d (cm)"
        '
        'Label495
        '
        Me.Label495.AutoSize = True
        Me.Label495.Location = New System.Drawing.Point(3, 4)
        Me.Label495.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(52, 15)
        Me.Label495.TabIndex = 20
        Me.Label495.Text = "有効高"
        '
        'Panel185
        '
        Me.Panel185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel185.Controls.Add(Me.Label496)
        Me.Panel185.Controls.Add(Me.Label497)
        Me.Panel185.Location = New System.Drawing.Point(5, 166)
        Me.Panel185.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel185.Name = "Panel185"
        Me.Panel185.Size = New System.Drawing.Size(239, 24)
        Me.Panel185.TabIndex = 389
        '
        'Label496
        '
        Me.Label496.AutoSize = True
        Me.Label496.Location = New System.Drawing.Point(145, 4)
        Me.Label496.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label496.Name = "Label496"
        Me.Label496.Size = New System.Drawing.Size(65, 15)
        Me.Label496.TabIndex = 391
        Me.Label496.Text = "As (cm2)"
        '
        'Label497
        '
        Me.Label497.AutoSize = True
        Me.Label497.Location = New System.Drawing.Point(3, 4)
        Me.Label497.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label497.Name = "Label497"
        Me.Label497.Size = New System.Drawing.Size(52, 15)
        Me.Label497.TabIndex = 20
        Me.Label497.Text = "鉄筋量"
        '
        'Panel186
        '
        Me.Panel186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel186.Controls.Add(Me.Label498)
        Me.Panel186.Controls.Add(Me.Label499)
        Me.Panel186.Location = New System.Drawing.Point(5, 189)
        Me.Panel186.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(239, 24)
        Me.Panel186.TabIndex = 390
        '
        'Label498
        '
        Me.Label498.AutoSize = True
        Me.Label498.Location = New System.Drawing.Point(145, 4)
        Me.Label498.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(84, 15)
        Me.Label498.TabIndex = 391
        Me.Label498.Text = "Mud (kN・m)"
        '
        'Label499
        '
        Me.Label499.AutoSize = True
        Me.Label499.Location = New System.Drawing.Point(3, 4)
        Me.Label499.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label499.Name = "Label499"
        Me.Label499.Size = New System.Drawing.Size(67, 15)
        Me.Label499.TabIndex = 20
        Me.Label499.Text = "断面耐力"
        '
        'Panel187
        '
        Me.Panel187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel187.Controls.Add(Me.Label500)
        Me.Panel187.Location = New System.Drawing.Point(5, 212)
        Me.Panel187.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel187.Name = "Panel187"
        Me.Panel187.Size = New System.Drawing.Size(239, 24)
        Me.Panel187.TabIndex = 391
        '
        'Label500
        '
        Me.Label500.AutoSize = True
        Me.Label500.Location = New System.Drawing.Point(3, 4)
        Me.Label500.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label500.Name = "Label500"
        Me.Label500.Size = New System.Drawing.Size(219, 15)
        Me.Label500.TabIndex = 20
        Me.Label500.Text = "判定              γi・Md/Mud≦1.0"
        '
        'Panel191
        '
        Me.Panel191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel191.Controls.Add(Me.Label506)
        Me.Panel191.Controls.Add(Me.Label507)
        Me.Panel191.Location = New System.Drawing.Point(5, 327)
        Me.Panel191.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel191.Name = "Panel191"
        Me.Panel191.Size = New System.Drawing.Size(239, 24)
        Me.Panel191.TabIndex = 395
        '
        'Label506
        '
        Me.Label506.AutoSize = True
        Me.Label506.Location = New System.Drawing.Point(145, 4)
        Me.Label506.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(76, 15)
        Me.Label506.TabIndex = 391
        Me.Label506.Text = "Md (kN・m)"
        '
        'Label507
        '
        Me.Label507.AutoSize = True
        Me.Label507.Location = New System.Drawing.Point(3, 4)
        Me.Label507.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(89, 15)
        Me.Label507.TabIndex = 20
        Me.Label507.Text = "曲げモーメント"
        '
        'Panel192
        '
        Me.Panel192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel192.Controls.Add(Me.Label508)
        Me.Panel192.Controls.Add(Me.Label509)
        Me.Panel192.Location = New System.Drawing.Point(5, 350)
        Me.Panel192.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(239, 24)
        Me.Panel192.TabIndex = 396
        '
        'Label508
        '
        Me.Label508.AutoSize = True
        Me.Label508.Location = New System.Drawing.Point(141, 4)
        Me.Label508.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(100, 15)
        Me.Label508.TabIndex = 391
        Me.Label508.Text = "σse (N/mm2)"
        '
        'Label509
        '
        Me.Label509.AutoSize = True
        Me.Label509.Location = New System.Drawing.Point(3, 4)
        Me.Label509.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(109, 15)
        Me.Label509.TabIndex = 20
        Me.Label509.Text = "鉄筋の増加応力"
        '
        'Panel194
        '
        Me.Panel194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel194.Controls.Add(Me.Label512)
        Me.Panel194.Controls.Add(Me.Label513)
        Me.Panel194.Location = New System.Drawing.Point(5, 373)
        Me.Panel194.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(239, 24)
        Me.Panel194.TabIndex = 399
        '
        'Label512
        '
        Me.Label512.AutoSize = True
        Me.Label512.Location = New System.Drawing.Point(145, 4)
        Me.Label512.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(68, 15)
        Me.Label512.TabIndex = 391
        Me.Label512.Text = "wlim (cm)"
        '
        'Label513
        '
        Me.Label513.AutoSize = True
        Me.Label513.Location = New System.Drawing.Point(3, 4)
        Me.Label513.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(104, 15)
        Me.Label513.TabIndex = 20
        Me.Label513.Text = "許容ひび割れ幅"
        '
        'Panel補強筋
        '
        Me.Panel補強筋.Controls.Add(Me.Txt補強筋Hon)
        Me.Panel補強筋.Controls.Add(Me.Txt補強筋αs)
        Me.Panel補強筋.Controls.Add(Me.Panel262)
        Me.Panel補強筋.Controls.Add(Me.Panel231)
        Me.Panel補強筋.Controls.Add(Me.Txt補強筋S)
        Me.Panel補強筋.Controls.Add(Me.Cmb補強筋Kin)
        Me.Panel補強筋.Controls.Add(Me.Panel224)
        Me.Panel補強筋.Controls.Add(Me.Panel176)
        Me.Panel補強筋.Location = New System.Drawing.Point(469, 2)
        Me.Panel補強筋.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel補強筋.Name = "Panel補強筋"
        Me.Panel補強筋.Size = New System.Drawing.Size(400, 95)
        Me.Panel補強筋.TabIndex = 465
        '
        'Txt補強筋Hon
        '
        Me.Txt補強筋Hon.Location = New System.Drawing.Point(162, 72)
        Me.Txt補強筋Hon.Name = "Txt補強筋Hon"
        Me.Txt補強筋Hon.Size = New System.Drawing.Size(158, 22)
        Me.Txt補強筋Hon.TabIndex = 470
        '
        'Txt補強筋αs
        '
        Me.Txt補強筋αs.Location = New System.Drawing.Point(162, 48)
        Me.Txt補強筋αs.Name = "Txt補強筋αs"
        Me.Txt補強筋αs.Size = New System.Drawing.Size(158, 22)
        Me.Txt補強筋αs.TabIndex = 469
        '
        'Panel262
        '
        Me.Panel262.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel262.Controls.Add(Me.Label318)
        Me.Panel262.Location = New System.Drawing.Point(4, 69)
        Me.Panel262.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel262.Name = "Panel262"
        Me.Panel262.Size = New System.Drawing.Size(158, 24)
        Me.Panel262.TabIndex = 468
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.Location = New System.Drawing.Point(3, 4)
        Me.Label318.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(94, 15)
        Me.Label318.TabIndex = 20
        Me.Label318.Text = "補強筋の本数"
        '
        'Panel231
        '
        Me.Panel231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel231.Controls.Add(Me.Label271)
        Me.Panel231.Location = New System.Drawing.Point(4, 46)
        Me.Panel231.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel231.Name = "Panel231"
        Me.Panel231.Size = New System.Drawing.Size(158, 24)
        Me.Panel231.TabIndex = 467
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(3, 4)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(77, 15)
        Me.Label271.TabIndex = 20
        Me.Label271.Text = "角度α(度)"
        '
        'Txt補強筋S
        '
        Me.Txt補強筋S.Location = New System.Drawing.Point(162, 25)
        Me.Txt補強筋S.Name = "Txt補強筋S"
        Me.Txt補強筋S.Size = New System.Drawing.Size(158, 22)
        Me.Txt補強筋S.TabIndex = 466
        '
        'Cmb補強筋Kin
        '
        Me.Cmb補強筋Kin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb補強筋Kin.FormattingEnabled = True
        Me.Cmb補強筋Kin.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb補強筋Kin.Location = New System.Drawing.Point(162, 0)
        Me.Cmb補強筋Kin.Name = "Cmb補強筋Kin"
        Me.Cmb補強筋Kin.Size = New System.Drawing.Size(158, 23)
        Me.Cmb補強筋Kin.TabIndex = 465
        '
        'Panel224
        '
        Me.Panel224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel224.Controls.Add(Me.Label269)
        Me.Panel224.Location = New System.Drawing.Point(4, 0)
        Me.Panel224.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel224.Name = "Panel224"
        Me.Panel224.Size = New System.Drawing.Size(158, 24)
        Me.Panel224.TabIndex = 464
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(3, 4)
        Me.Label269.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(92, 15)
        Me.Label269.TabIndex = 13
        Me.Label269.Text = "せん断補強筋"
        '
        'Panel176
        '
        Me.Panel176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel176.Controls.Add(Me.Panel229)
        Me.Panel176.Controls.Add(Me.Label257)
        Me.Panel176.Location = New System.Drawing.Point(4, 23)
        Me.Panel176.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel176.Name = "Panel176"
        Me.Panel176.Size = New System.Drawing.Size(158, 24)
        Me.Panel176.TabIndex = 463
        '
        'Panel229
        '
        Me.Panel229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel229.Controls.Add(Me.Label270)
        Me.Panel229.Location = New System.Drawing.Point(-1, -1)
        Me.Panel229.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel229.Name = "Panel229"
        Me.Panel229.Size = New System.Drawing.Size(158, 24)
        Me.Panel229.TabIndex = 464
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(3, 4)
        Me.Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(78, 15)
        Me.Label270.TabIndex = 20
        Me.Label270.Text = "間隔S(mm)"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(3, 4)
        Me.Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(78, 15)
        Me.Label257.TabIndex = 20
        Me.Label257.Text = "間隔S(mm)"
        '
        'Pnl配筋許容フ
        '
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel149)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel150)
        Me.Pnl配筋許容フ.Controls.Add(Me.Pnl配筋入力フーチング)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel許τ0フーチング)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel許容値τ0フーチング)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel155)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel156)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel152)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel157)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel153)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel158)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel159)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel160)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel161)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel162)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel163)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel164)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel165)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel166)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel167)
        Me.Pnl配筋許容フ.Controls.Add(Me.Panel168)
        Me.Pnl配筋許容フ.Controls.Add(Me.AeC_GRID許容フーチング)
        Me.Pnl配筋許容フ.Location = New System.Drawing.Point(6, 6)
        Me.Pnl配筋許容フ.Name = "Pnl配筋許容フ"
        Me.Pnl配筋許容フ.Size = New System.Drawing.Size(500, 515)
        Me.Pnl配筋許容フ.TabIndex = 430
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.Label440)
        Me.Panel149.Location = New System.Drawing.Point(400, 326)
        Me.Panel149.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(94, 24)
        Me.Panel149.TabIndex = 408
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Location = New System.Drawing.Point(6, 4)
        Me.Label440.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(82, 15)
        Me.Label440.TabIndex = 13
        Me.Label440.Text = "許容応力度"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Lblσsフ)
        Me.Panel150.Location = New System.Drawing.Point(400, 349)
        Me.Panel150.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(94, 24)
        Me.Panel150.TabIndex = 424
        '
        'Lblσsフ
        '
        Me.Lblσsフ.AutoSize = True
        Me.Lblσsフ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblσsフ.Location = New System.Drawing.Point(13, 5)
        Me.Lblσsフ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblσsフ.Name = "Lblσsフ"
        Me.Lblσsフ.Size = New System.Drawing.Size(47, 15)
        Me.Lblσsフ.TabIndex = 13
        Me.Lblσsフ.Text = "176.0"
        '
        'Pnl配筋入力フーチング
        '
        Me.Pnl配筋入力フーチング.Controls.Add(Me.Panel173)
        Me.Pnl配筋入力フーチング.Controls.Add(Me.Panel174)
        Me.Pnl配筋入力フーチング.Controls.Add(Me.Panel175)
        Me.Pnl配筋入力フーチング.Controls.Add(Me.Panelフーチング断面1)
        Me.Pnl配筋入力フーチング.Controls.Add(Me.Cmb種1断1フ)
        Me.Pnl配筋入力フーチング.Controls.Add(Me.Cmb種2断1フ)
        Me.Pnl配筋入力フーチング.Controls.Add(Me.Txtピッチ断1フ)
        Me.Pnl配筋入力フーチング.Location = New System.Drawing.Point(3, 2)
        Me.Pnl配筋入力フーチング.Name = "Pnl配筋入力フーチング"
        Me.Pnl配筋入力フーチング.Size = New System.Drawing.Size(406, 95)
        Me.Pnl配筋入力フーチング.TabIndex = 432
        '
        'Panel173
        '
        Me.Panel173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel173.Controls.Add(Me.Label478)
        Me.Panel173.Location = New System.Drawing.Point(2, 23)
        Me.Panel173.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel173.Name = "Panel173"
        Me.Panel173.Size = New System.Drawing.Size(239, 24)
        Me.Panel173.TabIndex = 401
        '
        'Label478
        '
        Me.Label478.AutoSize = True
        Me.Label478.Location = New System.Drawing.Point(3, 4)
        Me.Label478.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(82, 15)
        Me.Label478.TabIndex = 20
        Me.Label478.Text = "鉄筋種別①"
        '
        'Panel174
        '
        Me.Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel174.Controls.Add(Me.Label479)
        Me.Panel174.Controls.Add(Me.Label480)
        Me.Panel174.Location = New System.Drawing.Point(2, 69)
        Me.Panel174.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(239, 24)
        Me.Panel174.TabIndex = 410
        '
        'Label479
        '
        Me.Label479.AutoSize = True
        Me.Label479.Location = New System.Drawing.Point(145, 4)
        Me.Label479.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(49, 15)
        Me.Label479.TabIndex = 390
        Me.Label479.Text = "  (mm)"
        '
        'Label480
        '
        Me.Label480.AutoSize = True
        Me.Label480.Location = New System.Drawing.Point(3, 4)
        Me.Label480.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(69, 15)
        Me.Label480.TabIndex = 20
        Me.Label480.Text = "鉄筋ピッチ"
        '
        'Panel175
        '
        Me.Panel175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel175.Controls.Add(Me.Label481)
        Me.Panel175.Location = New System.Drawing.Point(2, 46)
        Me.Panel175.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel175.Name = "Panel175"
        Me.Panel175.Size = New System.Drawing.Size(239, 24)
        Me.Panel175.TabIndex = 402
        '
        'Label481
        '
        Me.Label481.AutoSize = True
        Me.Label481.Location = New System.Drawing.Point(3, 4)
        Me.Label481.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(82, 15)
        Me.Label481.TabIndex = 20
        Me.Label481.Text = "鉄筋種別②"
        '
        'Panelフーチング断面1
        '
        Me.Panelフーチング断面1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panelフーチング断面1.Controls.Add(Me.Label482)
        Me.Panelフーチング断面1.Location = New System.Drawing.Point(240, 0)
        Me.Panelフーチング断面1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panelフーチング断面1.Name = "Panelフーチング断面1"
        Me.Panelフーチング断面1.Size = New System.Drawing.Size(158, 24)
        Me.Panelフーチング断面1.TabIndex = 403
        '
        'Label482
        '
        Me.Label482.AutoSize = True
        Me.Label482.Location = New System.Drawing.Point(13, 5)
        Me.Label482.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(52, 15)
        Me.Label482.TabIndex = 13
        Me.Label482.Text = "断面①"
        '
        'Cmb種1断1フ
        '
        Me.Cmb種1断1フ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種1断1フ.FormattingEnabled = True
        Me.Cmb種1断1フ.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種1断1フ.Location = New System.Drawing.Point(240, 23)
        Me.Cmb種1断1フ.Name = "Cmb種1断1フ"
        Me.Cmb種1断1フ.Size = New System.Drawing.Size(158, 23)
        Me.Cmb種1断1フ.TabIndex = 0
        '
        'Cmb種2断1フ
        '
        Me.Cmb種2断1フ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb種2断1フ.FormattingEnabled = True
        Me.Cmb種2断1フ.Items.AddRange(New Object() {"なし", "D6", "D10", "D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Me.Cmb種2断1フ.Location = New System.Drawing.Point(240, 47)
        Me.Cmb種2断1フ.Name = "Cmb種2断1フ"
        Me.Cmb種2断1フ.Size = New System.Drawing.Size(158, 23)
        Me.Cmb種2断1フ.TabIndex = 4
        '
        'Txtピッチ断1フ
        '
        Me.Txtピッチ断1フ.Location = New System.Drawing.Point(240, 71)
        Me.Txtピッチ断1フ.Name = "Txtピッチ断1フ"
        Me.Txtピッチ断1フ.Size = New System.Drawing.Size(158, 22)
        Me.Txtピッチ断1フ.TabIndex = 8
        '
        'Panel許τ0フーチング
        '
        Me.Panel許τ0フーチング.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許τ0フーチング.Controls.Add(Me.Label445)
        Me.Panel許τ0フーチング.Controls.Add(Me.Label446)
        Me.Panel許τ0フーチング.Location = New System.Drawing.Point(5, 418)
        Me.Panel許τ0フーチング.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許τ0フーチング.Name = "Panel許τ0フーチング"
        Me.Panel許τ0フーチング.Size = New System.Drawing.Size(239, 24)
        Me.Panel許τ0フーチング.TabIndex = 427
        '
        'Label445
        '
        Me.Label445.AutoSize = True
        Me.Label445.Location = New System.Drawing.Point(145, 4)
        Me.Label445.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(93, 15)
        Me.Label445.TabIndex = 391
        Me.Label445.Text = "τ0 (N/mm2)"
        '
        'Label446
        '
        Me.Label446.AutoSize = True
        Me.Label446.Location = New System.Drawing.Point(3, 4)
        Me.Label446.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(131, 15)
        Me.Label446.TabIndex = 20
        Me.Label446.Text = "ｺﾝｸﾘｰﾄ付着応力度"
        '
        'Panel許容値τ0フーチング
        '
        Me.Panel許容値τ0フーチング.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel許容値τ0フーチング.Controls.Add(Me.Lblτ0フ)
        Me.Panel許容値τ0フーチング.Location = New System.Drawing.Point(400, 418)
        Me.Panel許容値τ0フーチング.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel許容値τ0フーチング.Name = "Panel許容値τ0フーチング"
        Me.Panel許容値τ0フーチング.Size = New System.Drawing.Size(94, 24)
        Me.Panel許容値τ0フーチング.TabIndex = 428
        '
        'Lblτ0フ
        '
        Me.Lblτ0フ.AutoSize = True
        Me.Lblτ0フ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lblτ0フ.Location = New System.Drawing.Point(13, 5)
        Me.Lblτ0フ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblτ0フ.Name = "Lblτ0フ"
        Me.Lblτ0フ.Size = New System.Drawing.Size(39, 15)
        Me.Lblτ0フ.TabIndex = 13
        Me.Lblτ0フ.Text = "0.90"
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.Label448)
        Me.Panel155.Controls.Add(Me.Label449)
        Me.Panel155.Location = New System.Drawing.Point(5, 96)
        Me.Panel155.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(239, 24)
        Me.Panel155.TabIndex = 384
        '
        'Label448
        '
        Me.Label448.AutoSize = True
        Me.Label448.Location = New System.Drawing.Point(145, 4)
        Me.Label448.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(69, 15)
        Me.Label448.TabIndex = 390
        Me.Label448.Text = "M (kN・m)"
        '
        'Label449
        '
        Me.Label449.AutoSize = True
        Me.Label449.Location = New System.Drawing.Point(3, 4)
        Me.Label449.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(89, 15)
        Me.Label449.TabIndex = 20
        Me.Label449.Text = "曲げモーメント"
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.Label450)
        Me.Panel156.Controls.Add(Me.Label451)
        Me.Panel156.Location = New System.Drawing.Point(5, 119)
        Me.Panel156.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(239, 24)
        Me.Panel156.TabIndex = 387
        '
        'Label450
        '
        Me.Label450.AutoSize = True
        Me.Label450.Location = New System.Drawing.Point(145, 4)
        Me.Label450.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(48, 15)
        Me.Label450.TabIndex = 391
        Me.Label450.Text = "S (kN)"
        '
        'Label451
        '
        Me.Label451.AutoSize = True
        Me.Label451.Location = New System.Drawing.Point(3, 4)
    End Sub
#End Region
End Class
