Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'GroupBox残留水圧地震時
        '
        Me.GroupBox残留水圧地震時.Location = New System.Drawing.Point(566, 15)
        Me.GroupBox残留水圧地震時.Name = "GroupBox残留水圧地震時"
        Me.GroupBox残留水圧地震時.Size = New System.Drawing.Size(246, 123)
        Me.GroupBox残留水圧地震時.TabIndex = 6
        Me.GroupBox残留水圧地震時.TabStop = False
        Me.GroupBox残留水圧地震時.Text = "地震時"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label206)
        Me.Panel1.Location = New System.Drawing.Point(11, 74)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 26)
        Me.Panel1.TabIndex = 7
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(4, 4)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(22, 15)
        Me.Label206.TabIndex = 14
        Me.Label206.Text = "②"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label207)
        Me.Panel2.Location = New System.Drawing.Point(137, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(96, 26)
        Me.Panel2.TabIndex = 16
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(4, 4)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(91, 15)
        Me.Label207.TabIndex = 5
        Me.Label207.Text = "強度(kN/m2)"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label208)
        Me.Panel3.Location = New System.Drawing.Point(42, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(96, 26)
        Me.Panel3.TabIndex = 15
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(4, 4)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(58, 15)
        Me.Label208.TabIndex = 5
        Me.Label208.Text = "標高(m)"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label209)
        Me.Panel4.Location = New System.Drawing.Point(11, 49)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(32, 26)
        Me.Panel4.TabIndex = 6
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(4, 4)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(22, 15)
        Me.Label209.TabIndex = 13
        Me.Label209.Text = "①"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label210)
        Me.Panel5.Location = New System.Drawing.Point(11, 24)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(32, 26)
        Me.Panel5.TabIndex = 4
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(4, 4)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(25, 15)
        Me.Label210.TabIndex = 5
        Me.Label210.Text = "No"
        '
        'GroupBox残留水圧常時
        '
        Me.GroupBox残留水圧常時.Controls.Add(Me.PanelS0L2)
        Me.GroupBox残留水圧常時.Controls.Add(Me.PanelS0固定行2)
        Me.GroupBox残留水圧常時.Controls.Add(Me.PanelS0固定行1)
        Me.GroupBox残留水圧常時.Controls.Add(Me.PanelS0L1)
        Me.GroupBox残留水圧常時.Controls.Add(Me.Panel11)
        Me.GroupBox残留水圧常時.Controls.Add(Me.AeC_GRID残留水圧0)
        Me.GroupBox残留水圧常時.Location = New System.Drawing.Point(305, 14)
        Me.GroupBox残留水圧常時.Name = "GroupBox残留水圧常時"
        Me.GroupBox残留水圧常時.Size = New System.Drawing.Size(246, 123)
        Me.GroupBox残留水圧常時.TabIndex = 5
        Me.GroupBox残留水圧常時.TabStop = False
        Me.GroupBox残留水圧常時.Text = "常時"
        '
        'PanelS0L2
        '
        Me.PanelS0L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelS0L2.Controls.Add(Me.Label178)
        Me.PanelS0L2.Location = New System.Drawing.Point(11, 74)
        Me.PanelS0L2.Name = "PanelS0L2"
        Me.PanelS0L2.Size = New System.Drawing.Size(32, 26)
        Me.PanelS0L2.TabIndex = 7
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(4, 4)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(22, 15)
        Me.Label178.TabIndex = 14
        Me.Label178.Text = "②"
        '
        'PanelS0固定行2
        '
        Me.PanelS0固定行2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelS0固定行2.Controls.Add(Me.Label170)
        Me.PanelS0固定行2.Location = New System.Drawing.Point(137, 24)
        Me.PanelS0固定行2.Name = "PanelS0固定行2"
        Me.PanelS0固定行2.Size = New System.Drawing.Size(96, 26)
        Me.PanelS0固定行2.TabIndex = 16
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(4, 4)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(91, 15)
        Me.Label170.TabIndex = 5
        Me.Label170.Text = "強度(kN/m2)"
        '
        'PanelS0固定行1
        '
        Me.PanelS0固定行1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelS0固定行1.Controls.Add(Me.Label171)
        Me.PanelS0固定行1.Location = New System.Drawing.Point(42, 24)
        Me.PanelS0固定行1.Name = "PanelS0固定行1"
        Me.PanelS0固定行1.Size = New System.Drawing.Size(96, 26)
        Me.PanelS0固定行1.TabIndex = 15
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(4, 4)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(58, 15)
        Me.Label171.TabIndex = 5
        Me.Label171.Text = "標高(m)"
        '
        'PanelS0L1
        '
        Me.PanelS0L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelS0L1.Controls.Add(Me.Label179)
        Me.PanelS0L1.Location = New System.Drawing.Point(11, 49)
        Me.PanelS0L1.Name = "PanelS0L1"
        Me.PanelS0L1.Size = New System.Drawing.Size(32, 26)
        Me.PanelS0L1.TabIndex = 6
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(4, 4)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(22, 15)
        Me.Label179.TabIndex = 13
        Me.Label179.Text = "①"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label180)
        Me.Panel11.Location = New System.Drawing.Point(11, 24)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(32, 26)
        Me.Panel11.TabIndex = 4
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(4, 4)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(25, 15)
        Me.Label180.TabIndex = 5
        Me.Label180.Text = "No"
        '
        'Pic残留水圧
        '
        Me.Pic残留水圧.BackColor = System.Drawing.Color.Black
        Me.Pic残留水圧.Location = New System.Drawing.Point(15, 15)
        Me.Pic残留水圧.Name = "Pic残留水圧"
        Me.Pic残留水圧.Size = New System.Drawing.Size(274, 334)
        Me.Pic残留水圧.TabIndex = 4
        Me.Pic残留水圧.TabStop = False
        '
        'TabPage引き波波圧
        '
        Me.TabPage引き波波圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage引き波波圧.Controls.Add(Me.Pic引き波波圧)
        Me.TabPage引き波波圧.Controls.Add(Me.GroupBox引き波波圧)
        Me.TabPage引き波波圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage引き波波圧.Name = "TabPage引き波波圧"
        Me.TabPage引き波波圧.Size = New System.Drawing.Size(271, 33)
        Me.TabPage引き波波圧.TabIndex = 2
        Me.TabPage引き波波圧.Text = "引き波波圧"
        '
        'Pic引き波波圧
        '
        Me.Pic引き波波圧.BackColor = System.Drawing.Color.Black
        Me.Pic引き波波圧.Location = New System.Drawing.Point(15, 15)
        Me.Pic引き波波圧.Name = "Pic引き波波圧"
        Me.Pic引き波波圧.Size = New System.Drawing.Size(274, 334)
        Me.Pic引き波波圧.TabIndex = 7
        Me.Pic引き波波圧.TabStop = False
        '
        'GroupBox引き波波圧
        '
        Me.GroupBox引き波波圧.Controls.Add(Me.PanelH0L3)
        Me.GroupBox引き波波圧.Controls.Add(Me.PanelH0L2)
        Me.GroupBox引き波波圧.Controls.Add(Me.PanelH0固定行2)
        Me.GroupBox引き波波圧.Controls.Add(Me.PanelH0固定行1)
        Me.GroupBox引き波波圧.Controls.Add(Me.PanelH0L1)
        Me.GroupBox引き波波圧.Controls.Add(Me.Panel17)
        Me.GroupBox引き波波圧.Controls.Add(Me.AeC_GRID引き波波圧)
        Me.GroupBox引き波波圧.Location = New System.Drawing.Point(305, 14)
        Me.GroupBox引き波波圧.Name = "GroupBox引き波波圧"
        Me.GroupBox引き波波圧.Size = New System.Drawing.Size(246, 175)
        Me.GroupBox引き波波圧.TabIndex = 6
        Me.GroupBox引き波波圧.TabStop = False
        Me.GroupBox引き波波圧.Text = "引き波時"
        '
        'PanelH0L3
        '
        Me.PanelH0L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH0L3.Controls.Add(Me.Label216)
        Me.PanelH0L3.Location = New System.Drawing.Point(11, 99)
        Me.PanelH0L3.Name = "PanelH0L3"
        Me.PanelH0L3.Size = New System.Drawing.Size(32, 26)
        Me.PanelH0L3.TabIndex = 18
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(4, 4)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(22, 15)
        Me.Label216.TabIndex = 14
        Me.Label216.Text = "③"
        '
        'PanelH0L2
        '
        Me.PanelH0L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH0L2.Controls.Add(Me.Label211)
        Me.PanelH0L2.Location = New System.Drawing.Point(11, 74)
        Me.PanelH0L2.Name = "PanelH0L2"
        Me.PanelH0L2.Size = New System.Drawing.Size(32, 26)
        Me.PanelH0L2.TabIndex = 7
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(4, 4)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(22, 15)
        Me.Label211.TabIndex = 14
        Me.Label211.Text = "②"
        '
        'PanelH0固定行2
        '
        Me.PanelH0固定行2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH0固定行2.Controls.Add(Me.Label212)
        Me.PanelH0固定行2.Location = New System.Drawing.Point(137, 24)
        Me.PanelH0固定行2.Name = "PanelH0固定行2"
        Me.PanelH0固定行2.Size = New System.Drawing.Size(96, 26)
        Me.PanelH0固定行2.TabIndex = 16
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(4, 4)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(91, 15)
        Me.Label212.TabIndex = 5
        Me.Label212.Text = "強度(kN/m2)"
        '
        'PanelH0固定行1
        '
        Me.PanelH0固定行1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH0固定行1.Controls.Add(Me.Label213)
        Me.PanelH0固定行1.Location = New System.Drawing.Point(42, 24)
        Me.PanelH0固定行1.Name = "PanelH0固定行1"
        Me.PanelH0固定行1.Size = New System.Drawing.Size(96, 26)
        Me.PanelH0固定行1.TabIndex = 15
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(4, 4)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(58, 15)
        Me.Label213.TabIndex = 5
        Me.Label213.Text = "標高(m)"
        '
        'PanelH0L1
        '
        Me.PanelH0L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelH0L1.Controls.Add(Me.Label214)
        Me.PanelH0L1.Location = New System.Drawing.Point(11, 49)
        Me.PanelH0L1.Name = "PanelH0L1"
        Me.PanelH0L1.Size = New System.Drawing.Size(32, 26)
        Me.PanelH0L1.TabIndex = 6
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(4, 4)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(22, 15)
        Me.Label214.TabIndex = 13
        Me.Label214.Text = "①"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label215)
        Me.Panel17.Location = New System.Drawing.Point(11, 24)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(32, 26)
        Me.Panel17.TabIndex = 4
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(4, 4)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(25, 15)
        Me.Label215.TabIndex = 5
        Me.Label215.Text = "No"
        '
        'TabPage地盤反力
        '
        Me.TabPage地盤反力.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage地盤反力.Controls.Add(Me.GroupBox地盤反力2)
        Me.TabPage地盤反力.Controls.Add(Me.GroupBox地盤反力1)
        Me.TabPage地盤反力.Controls.Add(Me.Pic地盤反力)
        Me.TabPage地盤反力.Controls.Add(Me.GroupBox地盤反力0)
        Me.TabPage地盤反力.Location = New System.Drawing.Point(4, 22)
        Me.TabPage地盤反力.Name = "TabPage地盤反力"
        Me.TabPage地盤反力.Size = New System.Drawing.Size(271, 33)
        Me.TabPage地盤反力.TabIndex = 3
        Me.TabPage地盤反力.Text = "地盤反力"
        '
        'GroupBox地盤反力2
        '
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel31)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel32)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel33)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel34)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel35)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel36)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel37)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel38)
        Me.GroupBox地盤反力2.Controls.Add(Me.Panel39)
        Me.GroupBox地盤反力2.Controls.Add(Me.AeC_GRID地盤反力2)
        Me.GroupBox地盤反力2.Location = New System.Drawing.Point(305, 168)
        Me.GroupBox地盤反力2.Name = "GroupBox地盤反力2"
        Me.GroupBox地盤反力2.Size = New System.Drawing.Size(244, 141)
        Me.GroupBox地盤反力2.TabIndex = 10
        Me.GroupBox地盤反力2.TabStop = False
        Me.GroupBox地盤反力2.Text = "引き波時"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label233)
        Me.Panel31.Location = New System.Drawing.Point(42, 99)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(96, 26)
        Me.Panel31.TabIndex = 21
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(4, 4)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(73, 15)
        Me.Label233.TabIndex = 5
        Me.Label233.Text = "作用幅(m)"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label234)
        Me.Panel32.Location = New System.Drawing.Point(42, 74)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(96, 26)
        Me.Panel32.TabIndex = 20
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(4, 4)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(91, 15)
        Me.Label234.TabIndex = 5
        Me.Label234.Text = "反力(kN/m2)"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label235)
        Me.Panel33.Location = New System.Drawing.Point(42, 49)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(96, 26)
        Me.Panel33.TabIndex = 19
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(4, 4)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(91, 15)
        Me.Label235.TabIndex = 5
        Me.Label235.Text = "反力(kN/m2)"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label236)
        Me.Panel34.Location = New System.Drawing.Point(11, 99)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(32, 26)
        Me.Panel34.TabIndex = 18
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(4, 4)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(22, 15)
        Me.Label236.TabIndex = 14
        Me.Label236.Text = "③"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label237)
        Me.Panel35.Location = New System.Drawing.Point(11, 74)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(32, 26)
        Me.Panel35.TabIndex = 7
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(4, 4)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(22, 15)
        Me.Label237.TabIndex = 14
        Me.Label237.Text = "②"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label238)
        Me.Panel36.Location = New System.Drawing.Point(137, 24)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(96, 26)
        Me.Panel36.TabIndex = 16
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(4, 4)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(37, 15)
        Me.Label238.TabIndex = 5
        Me.Label238.Text = "常時"
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Location = New System.Drawing.Point(42, 24)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(96, 26)
        Me.Panel37.TabIndex = 15
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label239)
        Me.Panel38.Location = New System.Drawing.Point(11, 49)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(32, 26)
        Me.Panel38.TabIndex = 6
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(4, 4)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(22, 15)
        Me.Label239.TabIndex = 13
        Me.Label239.Text = "①"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label240)
        Me.Panel39.Location = New System.Drawing.Point(11, 24)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(32, 26)
        Me.Panel39.TabIndex = 4
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(4, 4)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(25, 15)
        Me.Label240.TabIndex = 5
        Me.Label240.Text = "No"
        '
        'GroupBox地盤反力1
        '
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel6)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel7)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel8)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel18)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel26)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel27)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel28)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel29)
        Me.GroupBox地盤反力1.Controls.Add(Me.Panel30)
        Me.GroupBox地盤反力1.Controls.Add(Me.AeC_GRID地盤反力1)
        Me.GroupBox地盤反力1.Location = New System.Drawing.Point(566, 15)
        Me.GroupBox地盤反力1.Name = "GroupBox地盤反力1"
        Me.GroupBox地盤反力1.Size = New System.Drawing.Size(244, 141)
        Me.GroupBox地盤反力1.TabIndex = 9
        Me.GroupBox地盤反力1.TabStop = False
        Me.GroupBox地盤反力1.Text = "地震時"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label220)
        Me.Panel6.Location = New System.Drawing.Point(42, 99)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(96, 26)
        Me.Panel6.TabIndex = 21
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(4, 4)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(73, 15)
        Me.Label220.TabIndex = 5
        Me.Label220.Text = "作用幅(m)"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label226)
        Me.Panel7.Location = New System.Drawing.Point(42, 74)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(96, 26)
        Me.Panel7.TabIndex = 20
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(4, 4)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(91, 15)
        Me.Label226.TabIndex = 5
        Me.Label226.Text = "反力(kN/m2)"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label227)
        Me.Panel8.Location = New System.Drawing.Point(42, 49)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(96, 26)
        Me.Panel8.TabIndex = 19
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(4, 4)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(91, 15)
        Me.Label227.TabIndex = 5
        Me.Label227.Text = "反力(kN/m2)"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label228)
        Me.Panel18.Location = New System.Drawing.Point(11, 99)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(32, 26)
        Me.Panel18.TabIndex = 18
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(4, 4)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(22, 15)
        Me.Label228.TabIndex = 14
        Me.Label228.Text = "③"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label229)
        Me.Panel26.Location = New System.Drawing.Point(11, 74)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(32, 26)
        Me.Panel26.TabIndex = 7
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(4, 4)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(22, 15)
        Me.Label229.TabIndex = 14
        Me.Label229.Text = "②"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label230)
        Me.Panel27.Location = New System.Drawing.Point(137, 24)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(96, 26)
        Me.Panel27.TabIndex = 16
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(4, 4)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(37, 15)
        Me.Label230.TabIndex = 5
        Me.Label230.Text = "常時"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Location = New System.Drawing.Point(42, 24)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(96, 26)
        Me.Panel28.TabIndex = 15
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label231)
        Me.Panel29.Location = New System.Drawing.Point(11, 49)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(32, 26)
        Me.Panel29.TabIndex = 6
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(4, 4)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(22, 15)
        Me.Label231.TabIndex = 13
        Me.Label231.Text = "①"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label232)
        Me.Panel30.Location = New System.Drawing.Point(11, 24)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(32, 26)
        Me.Panel30.TabIndex = 4
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(4, 4)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(25, 15)
        Me.Label232.TabIndex = 5
        Me.Label232.Text = "No"
        '
        'Pic地盤反力
        '
        Me.Pic地盤反力.BackColor = System.Drawing.Color.Black
        Me.Pic地盤反力.Location = New System.Drawing.Point(15, 15)
        Me.Pic地盤反力.Name = "Pic地盤反力"
        Me.Pic地盤反力.Size = New System.Drawing.Size(274, 334)
        Me.Pic地盤反力.TabIndex = 8
        Me.Pic地盤反力.TabStop = False
        '
        'GroupBox地盤反力0
        '
        Me.GroupBox地盤反力0.Controls.Add(Me.Panel25)
        Me.GroupBox地盤反力0.Controls.Add(Me.Panel21)
        Me.GroupBox地盤反力0.Controls.Add(Me.Panel20)
        Me.GroupBox地盤反力0.Controls.Add(Me.PanelJ0L3)
        Me.GroupBox地盤反力0.Controls.Add(Me.AeC_GRID地盤反力0)
        Me.GroupBox地盤反力0.Controls.Add(Me.PanelJ0L2)
        Me.GroupBox地盤反力0.Controls.Add(Me.PanelJ0固定行)
        Me.GroupBox地盤反力0.Controls.Add(Me.Panel14)
        Me.GroupBox地盤反力0.Controls.Add(Me.PanelJ0L1)
        Me.GroupBox地盤反力0.Controls.Add(Me.Panel19)
        Me.GroupBox地盤反力0.Location = New System.Drawing.Point(305, 14)
        Me.GroupBox地盤反力0.Name = "GroupBox地盤反力0"
        Me.GroupBox地盤反力0.Size = New System.Drawing.Size(244, 141)
        Me.GroupBox地盤反力0.TabIndex = 7
        Me.GroupBox地盤反力0.TabStop = False
        Me.GroupBox地盤反力0.Text = "常時"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label225)
        Me.Panel25.Location = New System.Drawing.Point(42, 99)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(96, 26)
        Me.Panel25.TabIndex = 21
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(4, 4)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(73, 15)
        Me.Label225.TabIndex = 5
        Me.Label225.Text = "作用幅(m)"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label224)
        Me.Panel21.Location = New System.Drawing.Point(42, 74)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(96, 26)
        Me.Panel21.TabIndex = 20
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(4, 4)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(91, 15)
        Me.Label224.TabIndex = 5
        Me.Label224.Text = "反力(kN/m2)"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label223)
        Me.Panel20.Location = New System.Drawing.Point(42, 49)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(96, 26)
        Me.Panel20.TabIndex = 19
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(4, 4)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(91, 15)
        Me.Label223.TabIndex = 5
        Me.Label223.Text = "反力(kN/m2)"
        '
        'PanelJ0L3
        '
        Me.PanelJ0L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelJ0L3.Controls.Add(Me.Label217)
        Me.PanelJ0L3.Location = New System.Drawing.Point(11, 99)
        Me.PanelJ0L3.Name = "PanelJ0L3"
        Me.PanelJ0L3.Size = New System.Drawing.Size(32, 26)
        Me.PanelJ0L3.TabIndex = 18
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(4, 4)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(22, 15)
        Me.Label217.TabIndex = 14
        Me.Label217.Text = "③"
        '
        'PanelJ0L2
        '
        Me.PanelJ0L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelJ0L2.Controls.Add(Me.Label218)
        Me.PanelJ0L2.Location = New System.Drawing.Point(11, 74)
        Me.PanelJ0L2.Name = "PanelJ0L2"
        Me.PanelJ0L2.Size = New System.Drawing.Size(32, 26)
        Me.PanelJ0L2.TabIndex = 7
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(4, 4)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(22, 15)
        Me.Label218.TabIndex = 14
        Me.Label218.Text = "②"
        '
        'PanelJ0固定行
        '
        Me.PanelJ0固定行.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelJ0固定行.Controls.Add(Me.Label219)
        Me.PanelJ0固定行.Location = New System.Drawing.Point(137, 24)
        Me.PanelJ0固定行.Name = "PanelJ0固定行"
        Me.PanelJ0固定行.Size = New System.Drawing.Size(96, 26)
        Me.PanelJ0固定行.TabIndex = 16
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(4, 4)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(37, 15)
        Me.Label219.TabIndex = 5
        Me.Label219.Text = "常時"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Location = New System.Drawing.Point(42, 24)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(96, 26)
        Me.Panel14.TabIndex = 15
        '
        'PanelJ0L1
        '
        Me.PanelJ0L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelJ0L1.Controls.Add(Me.Label221)
        Me.PanelJ0L1.Location = New System.Drawing.Point(11, 49)
        Me.PanelJ0L1.Name = "PanelJ0L1"
        Me.PanelJ0L1.Size = New System.Drawing.Size(32, 26)
        Me.PanelJ0L1.TabIndex = 6
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(4, 4)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(22, 15)
        Me.Label221.TabIndex = 13
        Me.Label221.Text = "①"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label222)
        Me.Panel19.Location = New System.Drawing.Point(11, 24)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(32, 26)
        Me.Panel19.TabIndex = 4
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(4, 4)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(25, 15)
        Me.Label222.TabIndex = 5
        Me.Label222.Text = "No"
        '
        'TabPage負の揚圧力
        '
        Me.TabPage負の揚圧力.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage負の揚圧力.Controls.Add(Me.txt荷重揚圧力D)
        Me.TabPage負の揚圧力.Controls.Add(Me.txt荷重揚圧力P)
        Me.TabPage負の揚圧力.Controls.Add(Me.Label247)
        Me.TabPage負の揚圧力.Controls.Add(Me.Label246)
        Me.TabPage負の揚圧力.Controls.Add(Me.Pic負の揚圧力)
        Me.TabPage負の揚圧力.Location = New System.Drawing.Point(4, 22)
        Me.TabPage負の揚圧力.Name = "TabPage負の揚圧力"
        Me.TabPage負の揚圧力.Size = New System.Drawing.Size(271, 33)
        Me.TabPage負の揚圧力.TabIndex = 4
        Me.TabPage負の揚圧力.Text = "負の揚圧力"
        '
        'txt荷重揚圧力D
        '
        Me.txt荷重揚圧力D.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重揚圧力D.Location = New System.Drawing.Point(493, 91)
        Me.txt荷重揚圧力D.Name = "txt荷重揚圧力D"
        Me.txt荷重揚圧力D.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重揚圧力D.TabIndex = 1
        Me.txt荷重揚圧力D.Text = "0.000"
        '
        'txt荷重揚圧力P
        '
        Me.txt荷重揚圧力P.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重揚圧力P.Location = New System.Drawing.Point(493, 47)
        Me.txt荷重揚圧力P.Name = "txt荷重揚圧力P"
        Me.txt荷重揚圧力P.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重揚圧力P.TabIndex = 0
        Me.txt荷重揚圧力P.Text = "0.000"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(336, 94)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(154, 15)
        Me.Label247.TabIndex = 8
        Me.Label247.Text = "②ﾌｰﾁﾝｸﾞからの距離(m)"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(336, 50)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(151, 15)
        Me.Label246.TabIndex = 6
        Me.Label246.Text = "①揚圧力強度(kN/m2)"
        '
        'Pic負の揚圧力
        '
        Me.Pic負の揚圧力.BackColor = System.Drawing.Color.Black
        Me.Pic負の揚圧力.Location = New System.Drawing.Point(15, 15)
        Me.Pic負の揚圧力.Name = "Pic負の揚圧力"
        Me.Pic負の揚圧力.Size = New System.Drawing.Size(274, 334)
        Me.Pic負の揚圧力.TabIndex = 5
        Me.Pic負の揚圧力.TabStop = False
        '
        'TabPage動水圧
        '
        Me.TabPage動水圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage動水圧.Controls.Add(Me.txt荷重動水圧K)
        Me.TabPage動水圧.Controls.Add(Me.Label250)
        Me.TabPage動水圧.Controls.Add(Me.txt荷重動水圧H)
        Me.TabPage動水圧.Controls.Add(Me.txt荷重動水圧DL)
        Me.TabPage動水圧.Controls.Add(Me.Label248)
        Me.TabPage動水圧.Controls.Add(Me.Label249)
        Me.TabPage動水圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage動水圧.Name = "TabPage動水圧"
        Me.TabPage動水圧.Size = New System.Drawing.Size(271, 33)
        Me.TabPage動水圧.TabIndex = 5
        Me.TabPage動水圧.Text = "動水圧"
        '
        'txt荷重動水圧K
        '
        Me.txt荷重動水圧K.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重動水圧K.Location = New System.Drawing.Point(189, 116)
        Me.txt荷重動水圧K.Name = "txt荷重動水圧K"
        Me.txt荷重動水圧K.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重動水圧K.TabIndex = 2
        Me.txt荷重動水圧K.Text = "0.000"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(32, 119)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(67, 15)
        Me.Label250.TabIndex = 14
        Me.Label250.Text = "設計震度"
        '
        'txt荷重動水圧H
        '
        Me.txt荷重動水圧H.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重動水圧H.Location = New System.Drawing.Point(189, 74)
        Me.txt荷重動水圧H.Name = "txt荷重動水圧H"
        Me.txt荷重動水圧H.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重動水圧H.TabIndex = 1
        Me.txt荷重動水圧H.Text = "0.000"
        '
        'txt荷重動水圧DL
        '
        Me.txt荷重動水圧DL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重動水圧DL.Location = New System.Drawing.Point(189, 32)
        Me.txt荷重動水圧DL.Name = "txt荷重動水圧DL"
        Me.txt荷重動水圧DL.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重動水圧DL.TabIndex = 0
        Me.txt荷重動水圧DL.Text = "0.000"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(32, 77)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(99, 15)
        Me.Label248.TabIndex = 12
        Me.Label248.Text = "水深H(m) H>0"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(32, 35)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(133, 15)
        Me.Label249.TabIndex = 11
        Me.Label249.Text = "動水圧検討潮位(m)"
        '
        'TabPage前壁摩擦力他
        '
        Me.TabPage前壁摩擦力他.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage前壁摩擦力他.Controls.Add(Me.Label254)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.Label251)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.txt荷重背面土圧P1)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.txt荷重前壁摩擦力P1)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.Pic前壁摩擦力他)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.txt荷重背面土圧P0)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.txt荷重前壁摩擦力P0)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.Label252)
        Me.TabPage前壁摩擦力他.Controls.Add(Me.Label253)
        Me.TabPage前壁摩擦力他.Location = New System.Drawing.Point(4, 22)
        Me.TabPage前壁摩擦力他.Name = "TabPage前壁摩擦力他"
        Me.TabPage前壁摩擦力他.Size = New System.Drawing.Size(271, 33)
        Me.TabPage前壁摩擦力他.TabIndex = 6
        Me.TabPage前壁摩擦力他.Text = "前壁摩擦力他"
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(682, 40)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(52, 15)
        Me.Label254.TabIndex = 25
        Me.Label254.Text = "地震時"
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(580, 40)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(37, 15)
        Me.Label251.TabIndex = 24
        Me.Label251.Text = "常時"
        '
        'txt荷重背面土圧P1
        '
        Me.txt荷重背面土圧P1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重背面土圧P1.Location = New System.Drawing.Point(675, 109)
        Me.txt荷重背面土圧P1.Name = "txt荷重背面土圧P1"
        Me.txt荷重背面土圧P1.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重背面土圧P1.TabIndex = 3
        Me.txt荷重背面土圧P1.Text = "0.000"
        '
        'txt荷重前壁摩擦力P1
        '
        Me.txt荷重前壁摩擦力P1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重前壁摩擦力P1.Location = New System.Drawing.Point(675, 67)
        Me.txt荷重前壁摩擦力P1.Name = "txt荷重前壁摩擦力P1"
        Me.txt荷重前壁摩擦力P1.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重前壁摩擦力P1.TabIndex = 1
        Me.txt荷重前壁摩擦力P1.Text = "0.000"
        '
        'Pic前壁摩擦力他
        '
        Me.Pic前壁摩擦力他.BackColor = System.Drawing.Color.Black
        Me.Pic前壁摩擦力他.Location = New System.Drawing.Point(15, 15)
        Me.Pic前壁摩擦力他.Name = "Pic前壁摩擦力他"
        Me.Pic前壁摩擦力他.Size = New System.Drawing.Size(274, 334)
        Me.Pic前壁摩擦力他.TabIndex = 21
        Me.Pic前壁摩擦力他.TabStop = False
        '
        'txt荷重背面土圧P0
        '
        Me.txt荷重背面土圧P0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重背面土圧P0.Location = New System.Drawing.Point(572, 109)
        Me.txt荷重背面土圧P0.Name = "txt荷重背面土圧P0"
        Me.txt荷重背面土圧P0.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重背面土圧P0.TabIndex = 2
        Me.txt荷重背面土圧P0.Text = "0.000"
        '
        'txt荷重前壁摩擦力P0
        '
        Me.txt荷重前壁摩擦力P0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重前壁摩擦力P0.Location = New System.Drawing.Point(572, 67)
        Me.txt荷重前壁摩擦力P0.Name = "txt荷重前壁摩擦力P0"
        Me.txt荷重前壁摩擦力P0.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重前壁摩擦力P0.TabIndex = 0
        Me.txt荷重前壁摩擦力P0.Text = "0.000"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(314, 112)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(232, 15)
        Me.Label252.TabIndex = 19
        Me.Label252.Text = "②底版に作用する背面土圧(kN/m2)"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(314, 70)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(247, 15)
        Me.Label253.TabIndex = 18
        Me.Label253.Text = "①底版に作用する前壁摩擦力(kN/m2)"
        '
        'TabControl吊筋
        '
        Me.TabControl吊筋.Controls.Add(Me.TabPage吊筋)
        Me.TabControl吊筋.Location = New System.Drawing.Point(1547, 461)
        Me.TabControl吊筋.Name = "TabControl吊筋"
        Me.TabControl吊筋.SelectedIndex = 0
        Me.TabControl吊筋.Size = New System.Drawing.Size(266, 71)
        Me.TabControl吊筋.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl吊筋.TabIndex = 4
        '
        'TabPage吊筋
        '
        Me.TabPage吊筋.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage吊筋.Controls.Add(Me.GroupBox37)
        Me.TabPage吊筋.Controls.Add(Me.GroupBox36)
        Me.TabPage吊筋.Controls.Add(Me.GroupBox35)
        Me.TabPage吊筋.Controls.Add(Me.GroupBox吊筋状態)
        Me.TabPage吊筋.Controls.Add(Me.GroupBox吊筋本数)
        Me.TabPage吊筋.Controls.Add(Me.Pic吊筋)
        Me.TabPage吊筋.Location = New System.Drawing.Point(4, 25)
        Me.TabPage吊筋.Name = "TabPage吊筋"
        Me.TabPage吊筋.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage吊筋.Size = New System.Drawing.Size(258, 42)
        Me.TabPage吊筋.TabIndex = 0
        Me.TabPage吊筋.Text = "吊筋"
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.txt吊筋l)
        Me.GroupBox37.Controls.Add(Me.Label255)
        Me.GroupBox37.Controls.Add(Me.Label261)
        Me.GroupBox37.Controls.Add(Me.txt吊筋b)
        Me.GroupBox37.Controls.Add(Me.Label260)
        Me.GroupBox37.Controls.Add(Me.txt吊筋h2)
        Me.GroupBox37.Controls.Add(Me.Label259)
        Me.GroupBox37.Controls.Add(Me.txt吊筋h1)
        Me.GroupBox37.Controls.Add(Me.Label258)
        Me.GroupBox37.Location = New System.Drawing.Point(15, 378)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(465, 105)
        Me.GroupBox37.TabIndex = 0
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "寸法(m)"
        '
        'txt吊筋l
        '
        Me.txt吊筋l.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋l.Location = New System.Drawing.Point(300, 52)
        Me.txt吊筋l.Name = "txt吊筋l"
        Me.txt吊筋l.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋l.TabIndex = 3
        Me.txt吊筋l.Text = "0.000"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(268, 55)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(10, 15)
        Me.Label255.TabIndex = 27
        Me.Label255.Text = "l"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.ForeColor = System.Drawing.Color.Blue
        Me.Label261.Location = New System.Drawing.Point(16, 52)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(228, 15)
        Me.Label261.TabIndex = 25
        Me.Label261.Text = "※ｈ１=0なら吊筋の検討を省略します"
        '
        'txt吊筋b
        '
        Me.txt吊筋b.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋b.Location = New System.Drawing.Point(300, 23)
        Me.txt吊筋b.Name = "txt吊筋b"
        Me.txt吊筋b.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋b.TabIndex = 2
        Me.txt吊筋b.Text = "0.000"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(268, 26)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(16, 15)
        Me.Label260.TabIndex = 24
        Me.Label260.Text = "ｂ"
        '
        'txt吊筋h2
        '
        Me.txt吊筋h2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋h2.Location = New System.Drawing.Point(171, 23)
        Me.txt吊筋h2.Name = "txt吊筋h2"
        Me.txt吊筋h2.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋h2.TabIndex = 1
        Me.txt吊筋h2.Text = "0.000"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(139, 26)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(26, 15)
        Me.Label259.TabIndex = 22
        Me.Label259.Text = "ｈ２"
        '
        'txt吊筋h1
        '
        Me.txt吊筋h1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋h1.Location = New System.Drawing.Point(48, 23)
        Me.txt吊筋h1.Name = "txt吊筋h1"
        Me.txt吊筋h1.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋h1.TabIndex = 0
        Me.txt吊筋h1.Text = "0.000"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(16, 26)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(26, 15)
        Me.Label258.TabIndex = 20
        Me.Label258.Text = "ｈ１"
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Radio吊筋Dptn1)
        Me.GroupBox36.Controls.Add(Me.Radio吊筋Dptn0)
        Me.GroupBox36.Location = New System.Drawing.Point(525, 487)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(343, 91)
        Me.GroupBox36.TabIndex = 4
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "吊鉄筋"
        '
        'Radio吊筋Dptn1
        '
        Me.Radio吊筋Dptn1.AutoSize = True
        Me.Radio吊筋Dptn1.Location = New System.Drawing.Point(18, 57)
        Me.Radio吊筋Dptn1.Name = "Radio吊筋Dptn1"
        Me.Radio吊筋Dptn1.Size = New System.Drawing.Size(187, 19)
        Me.Radio吊筋Dptn1.TabIndex = 2
        Me.Radio吊筋Dptn1.TabStop = True
        Me.Radio吊筋Dptn1.Text = "前壁/扶壁側それぞれ計算"
        Me.Radio吊筋Dptn1.UseVisualStyleBackColor = True
        '
        'Radio吊筋Dptn0
        '
        Me.Radio吊筋Dptn0.AutoSize = True
        Me.Radio吊筋Dptn0.Location = New System.Drawing.Point(18, 25)
        Me.Radio吊筋Dptn0.Name = "Radio吊筋Dptn0"
        Me.Radio吊筋Dptn0.Size = New System.Drawing.Size(125, 19)
        Me.Radio吊筋Dptn0.TabIndex = 1
        Me.Radio吊筋Dptn0.TabStop = True
        Me.Radio吊筋Dptn0.Text = "前壁側のみ計算"
        Me.Radio吊筋Dptn0.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label149)
        Me.GroupBox35.Controls.Add(Me.Radio吊筋Gc2)
        Me.GroupBox35.Controls.Add(Me.Label268)
        Me.GroupBox35.Controls.Add(Me.txt吊筋γf)
        Me.GroupBox35.Controls.Add(Me.Label267)
        Me.GroupBox35.Controls.Add(Me.txt吊筋γi)
        Me.GroupBox35.Controls.Add(Me.Label266)
        Me.GroupBox35.Controls.Add(Me.txt吊筋Alf)
        Me.GroupBox35.Controls.Add(Me.Label265)
        Me.GroupBox35.Controls.Add(Me.txt吊筋Gb)
        Me.GroupBox35.Controls.Add(Me.Label264)
        Me.GroupBox35.Controls.Add(Me.txt吊筋t)
        Me.GroupBox35.Controls.Add(Me.Label263)
        Me.GroupBox35.Controls.Add(Me.txt吊筋k)
        Me.GroupBox35.Controls.Add(Me.Label262)
        Me.GroupBox35.Controls.Add(Me.Radio吊筋Gc1)
        Me.GroupBox35.Controls.Add(Me.Radio吊筋Gc0)
        Me.GroupBox35.Location = New System.Drawing.Point(525, 188)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(343, 282)
        Me.GroupBox35.TabIndex = 3
        Me.GroupBox35.TabStop = False
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(177, 57)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(12, 15)
        Me.Label149.TabIndex = 32
        Me.Label149.Text = "t"
        '
        'Radio吊筋Gc2
        '
        Me.Radio吊筋Gc2.AutoSize = True
        Me.Radio吊筋Gc2.Location = New System.Drawing.Point(227, 242)
        Me.Radio吊筋Gc2.Name = "Radio吊筋Gc2"
        Me.Radio吊筋Gc2.Size = New System.Drawing.Size(100, 19)
        Me.Radio吊筋Gc2.TabIndex = 14
        Me.Radio吊筋Gc2.TabStop = True
        Me.Radio吊筋Gc2.Text = "終局地震時"
        Me.Radio吊筋Gc2.UseVisualStyleBackColor = True
        Me.Radio吊筋Gc2.Visible = False
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(15, 211)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(156, 15)
        Me.Label268.TabIndex = 31
        Me.Label268.Text = "埋込長計算のfbodのγc"
        '
        'txt吊筋γf
        '
        Me.txt吊筋γf.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋γf.Location = New System.Drawing.Point(191, 179)
        Me.txt吊筋γf.Name = "txt吊筋γf"
        Me.txt吊筋γf.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋γf.TabIndex = 5
        Me.txt吊筋γf.Text = "0.00"
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(15, 182)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(169, 15)
        Me.Label267.TabIndex = 30
        Me.Label267.Text = "Pdに使用する荷重係数γf"
        '
        'txt吊筋γi
        '
        Me.txt吊筋γi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋γi.Location = New System.Drawing.Point(191, 147)
        Me.txt吊筋γi.Name = "txt吊筋γi"
        Me.txt吊筋γi.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋γi.TabIndex = 4
        Me.txt吊筋γi.Text = "0.00"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(15, 150)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(100, 15)
        Me.Label266.TabIndex = 28
        Me.Label266.Text = "構造物係数γi"
        '
        'txt吊筋Alf
        '
        Me.txt吊筋Alf.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋Alf.Location = New System.Drawing.Point(191, 116)
        Me.txt吊筋Alf.Name = "txt吊筋Alf"
        Me.txt吊筋Alf.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋Alf.TabIndex = 3
        Me.txt吊筋Alf.Text = "0.00"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(15, 119)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(102, 15)
        Me.Label265.TabIndex = 26
        Me.Label265.Text = "埋込長計算 α"
        '
        'txt吊筋Gb
        '
        Me.txt吊筋Gb.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋Gb.Location = New System.Drawing.Point(191, 84)
        Me.txt吊筋Gb.Name = "txt吊筋Gb"
        Me.txt吊筋Gb.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋Gb.TabIndex = 2
        Me.txt吊筋Gb.Text = "0.00"
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(15, 87)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(109, 15)
        Me.Label264.TabIndex = 24
        Me.Label264.Text = "鉄筋径計算 γb"
        '
        'txt吊筋t
        '
        Me.txt吊筋t.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋t.Location = New System.Drawing.Point(191, 54)
        Me.txt吊筋t.Name = "txt吊筋t"
        Me.txt吊筋t.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋t.TabIndex = 1
        Me.txt吊筋t.Text = "0"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(15, 57)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(161, 15)
        Me.Label263.TabIndex = 22
        Me.Label263.Text = "ｺﾝｸﾘｰﾄ強度(t週間強度)"
        '
        'txt吊筋k
        '
        Me.txt吊筋k.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt吊筋k.Location = New System.Drawing.Point(191, 26)
        Me.txt吊筋k.Name = "txt吊筋k"
        Me.txt吊筋k.Size = New System.Drawing.Size(83, 22)
        Me.txt吊筋k.TabIndex = 0
        Me.txt吊筋k.Text = "0.00"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(15, 29)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(94, 15)
        Me.Label262.TabIndex = 20
        Me.Label262.Text = "不均等係数 k"
        '
        'Radio吊筋Gc1
        '
        Me.Radio吊筋Gc1.AutoSize = True
        Me.Radio吊筋Gc1.Location = New System.Drawing.Point(130, 242)
        Me.Radio吊筋Gc1.Name = "Radio吊筋Gc1"
        Me.Radio吊筋Gc1.Size = New System.Drawing.Size(70, 19)
        Me.Radio吊筋Gc1.TabIndex = 7
        Me.Radio吊筋Gc1.TabStop = True
        Me.Radio吊筋Gc1.Text = "使用時"
        Me.Radio吊筋Gc1.UseVisualStyleBackColor = True
        '
        'Radio吊筋Gc0
        '
        Me.Radio吊筋Gc0.AutoSize = True
        Me.Radio吊筋Gc0.Location = New System.Drawing.Point(18, 242)
        Me.Radio吊筋Gc0.Name = "Radio吊筋Gc0"
        Me.Radio吊筋Gc0.Size = New System.Drawing.Size(85, 19)
        Me.Radio吊筋Gc0.TabIndex = 6
        Me.Radio吊筋Gc0.TabStop = True
        Me.Radio吊筋Gc0.Text = "終局常時"
        Me.Radio吊筋Gc0.UseVisualStyleBackColor = True
        '
        'GroupBox吊筋状態
        '
        Me.GroupBox吊筋状態.Controls.Add(Me.Radio吊筋状態1)
        Me.GroupBox吊筋状態.Controls.Add(Me.Radio吊筋状態0)
        Me.GroupBox吊筋状態.Location = New System.Drawing.Point(525, 101)
        Me.GroupBox吊筋状態.Name = "GroupBox吊筋状態"
        Me.GroupBox吊筋状態.Size = New System.Drawing.Size(343, 69)
        Me.GroupBox吊筋状態.TabIndex = 2
        Me.GroupBox吊筋状態.TabStop = False
        Me.GroupBox吊筋状態.Text = "吊筋の状態"
        '
        'Radio吊筋状態1
        '
        Me.Radio吊筋状態1.AutoSize = True
        Me.Radio吊筋状態1.Location = New System.Drawing.Point(175, 25)
        Me.Radio吊筋状態1.Name = "Radio吊筋状態1"
        Me.Radio吊筋状態1.Size = New System.Drawing.Size(123, 19)
        Me.Radio吊筋状態1.TabIndex = 2
        Me.Radio吊筋状態1.TabStop = True
        Me.Radio吊筋状態1.Text = "扶壁に孔を配置"
        Me.Radio吊筋状態1.UseVisualStyleBackColor = True
        '
        'Radio吊筋状態0
        '
        Me.Radio吊筋状態0.AutoSize = True
        Me.Radio吊筋状態0.Location = New System.Drawing.Point(18, 25)
        Me.Radio吊筋状態0.Name = "Radio吊筋状態0"
        Me.Radio吊筋状態0.Size = New System.Drawing.Size(127, 19)
        Me.Radio吊筋状態0.TabIndex = 1
        Me.Radio吊筋状態0.TabStop = True
        Me.Radio吊筋状態0.Text = "扶壁に吊筋配置"
        Me.Radio吊筋状態0.UseVisualStyleBackColor = True
        '
        'GroupBox吊筋本数
        '
        Me.GroupBox吊筋本数.Controls.Add(Me.Radio6本)
        Me.GroupBox吊筋本数.Controls.Add(Me.Radio4本)
        Me.GroupBox吊筋本数.Controls.Add(Me.Radio3本)
        Me.GroupBox吊筋本数.Location = New System.Drawing.Point(525, 15)
        Me.GroupBox吊筋本数.Name = "GroupBox吊筋本数"
        Me.GroupBox吊筋本数.Size = New System.Drawing.Size(343, 69)
        Me.GroupBox吊筋本数.TabIndex = 1
        Me.GroupBox吊筋本数.TabStop = False
        Me.GroupBox吊筋本数.Text = "吊筋本数"
        '
        'Radio6本
        '
        Me.Radio6本.AutoSize = True
        Me.Radio6本.Location = New System.Drawing.Point(248, 25)
        Me.Radio6本.Name = "Radio6本"
        Me.Radio6本.Size = New System.Drawing.Size(50, 19)
        Me.Radio6本.TabIndex = 3
        Me.Radio6本.TabStop = True
        Me.Radio6本.Text = "６本"
        Me.Radio6本.UseVisualStyleBackColor = True
        '
        'Radio4本
        '
        Me.Radio4本.AutoSize = True
        Me.Radio4本.Location = New System.Drawing.Point(133, 25)
        Me.Radio4本.Name = "Radio4本"
        Me.Radio4本.Size = New System.Drawing.Size(50, 19)
        Me.Radio4本.TabIndex = 2
        Me.Radio4本.TabStop = True
        Me.Radio4本.Text = "４本"
        Me.Radio4本.UseVisualStyleBackColor = True
        '
        'Radio3本
        '
        Me.Radio3本.AutoSize = True
        Me.Radio3本.Location = New System.Drawing.Point(18, 25)
        Me.Radio3本.Name = "Radio3本"
        Me.Radio3本.Size = New System.Drawing.Size(50, 19)
        Me.Radio3本.TabIndex = 1
        Me.Radio3本.TabStop = True
        Me.Radio3本.Text = "３本"
        Me.Radio3本.UseVisualStyleBackColor = True
        '
        'Pic吊筋
        '
        Me.Pic吊筋.BackColor = System.Drawing.Color.Black
        Me.Pic吊筋.Location = New System.Drawing.Point(15, 15)
        Me.Pic吊筋.Name = "Pic吊筋"
        Me.Pic吊筋.Size = New System.Drawing.Size(483, 342)
        Me.Pic吊筋.TabIndex = 4
        Me.Pic吊筋.TabStop = False
        '
        'TabControl鉄筋設計
        '
        Me.TabControl鉄筋設計.Controls.Add(Me.TabPage前壁陸側)
        Me.TabControl鉄筋設計.Controls.Add(Me.TabPage前壁海側)

    End Sub
End Class
