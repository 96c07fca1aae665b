Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームは、Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.GroupBox検討パターン.Controls.Add(Me.Radio常時地震時)
        Me.GroupBox検討パターン.Controls.Add(Me.Radio常時のみ)
        Me.GroupBox検討パターン.Location = New System.Drawing.Point(18, 205)
        Me.GroupBox検討パターン.Name = "GroupBox検討パターン"
        Me.GroupBox検討パターン.Size = New System.Drawing.Size(221, 113)
        Me.GroupBox検討パターン.TabIndex = 2
        Me.GroupBox検討パターン.TabStop = False
        Me.GroupBox検討パターン.Text = "検討パターン"
        '
        'Radio常時引き波時
        '
        Me.Radio常時引き波時.AutoSize = True
        Me.Radio常時引き波時.Location = New System.Drawing.Point(18, 75)
        Me.Radio常時引き波時.Name = "Radio常時引き波時"
        Me.Radio常時引き波時.Size = New System.Drawing.Size(126, 19)
        Me.Radio常時引き波時.TabIndex = 3
        Me.Radio常時引き波時.TabStop = True
        Me.Radio常時引き波時.Text = "常時＋引き波時"
        Me.Radio常時引き波時.UseVisualStyleBackColor = True
        '
        'Radio常時地震時
        '
        Me.Radio常時地震時.AutoSize = True
        Me.Radio常時地震時.Location = New System.Drawing.Point(18, 50)
        Me.Radio常時地震時.Name = "Radio常時地震時"
        Me.Radio常時地震時.Size = New System.Drawing.Size(115, 19)
        Me.Radio常時地震時.TabIndex = 2
        Me.Radio常時地震時.TabStop = True
        Me.Radio常時地震時.Text = "常時＋地震時"
        Me.Radio常時地震時.UseVisualStyleBackColor = True
        '
        'Radio常時のみ
        '
        Me.Radio常時のみ.AutoSize = True
        Me.Radio常時のみ.Location = New System.Drawing.Point(18, 25)
        Me.Radio常時のみ.Name = "Radio常時のみ"
        Me.Radio常時のみ.Size = New System.Drawing.Size(80, 19)
        Me.Radio常時のみ.TabIndex = 1
        Me.Radio常時のみ.TabStop = True
        Me.Radio常時のみ.Text = "常時のみ"
        Me.Radio常時のみ.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckK2007Sw)
        Me.GroupBox4.Controls.Add(Me.Radio限界状態設計法)
        Me.GroupBox4.Controls.Add(Me.Radio許容応力度法)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 78)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(221, 105)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "設計法"
        '
        'CheckK2007Sw
        '
        Me.CheckK2007Sw.AutoSize = True
        Me.CheckK2007Sw.Location = New System.Drawing.Point(55, 75)
        Me.CheckK2007Sw.Name = "CheckK2007Sw"
        Me.CheckK2007Sw.Size = New System.Drawing.Size(138, 19)
        Me.CheckK2007Sw.TabIndex = 2
        Me.CheckK2007Sw.Text = "H30年基準を採用"
        Me.CheckK2007Sw.UseVisualStyleBackColor = True
        '
        'Radio限界状態設計法
        '
        Me.Radio限界状態設計法.AutoSize = True
        Me.Radio限界状態設計法.Location = New System.Drawing.Point(18, 50)
        Me.Radio限界状態設計法.Name = "Radio限界状態設計法"
        Me.Radio限界状態設計法.Size = New System.Drawing.Size(130, 19)
        Me.Radio限界状態設計法.TabIndex = 1
        Me.Radio限界状態設計法.TabStop = True
        Me.Radio限界状態設計法.Text = "限界状態設計法"
        Me.Radio限界状態設計法.UseVisualStyleBackColor = True
        '
        'Radio許容応力度法
        '
        Me.Radio許容応力度法.AutoSize = True
        Me.Radio許容応力度法.Location = New System.Drawing.Point(18, 25)
        Me.Radio許容応力度法.Name = "Radio許容応力度法"
        Me.Radio許容応力度法.Size = New System.Drawing.Size(115, 19)
        Me.Radio許容応力度法.TabIndex = 0
        Me.Radio許容応力度法.TabStop = True
        Me.Radio許容応力度法.Text = "許容応力度法"
        Me.Radio許容応力度法.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Txt業務名称)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(525, 59)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "業務名称"
        '
        'Txt業務名称
        '
        Me.Txt業務名称.Location = New System.Drawing.Point(14, 23)
        Me.Txt業務名称.Name = "Txt業務名称"
        Me.Txt業務名称.Size = New System.Drawing.Size(488, 22)
        Me.Txt業務名称.TabIndex = 0
        Me.Txt業務名称.Text = "半角60文字幅確保"
        '
        'TabPage設計条件2
        '
        Me.TabPage設計条件2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計条件2.Controls.Add(Me.GroupBox17)
        Me.TabPage設計条件2.Controls.Add(Me.GroupBox16)
        Me.TabPage設計条件2.Controls.Add(Me.GroupBox15)
        Me.TabPage設計条件2.Controls.Add(Me.GroupBoxWlim)
        Me.TabPage設計条件2.Controls.Add(Me.GroupBox12)
        Me.TabPage設計条件2.Controls.Add(Me.GroupBox設計条件2左上)
        Me.TabPage設計条件2.Controls.Add(Me.GroupBox材料の特性値)
        Me.TabPage設計条件2.Controls.Add(Me.GroupBox許容応力度)
        Me.TabPage設計条件2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage設計条件2.Name = "TabPage設計条件2"
        Me.TabPage設計条件2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage設計条件2.Size = New System.Drawing.Size(1125, 610)
        Me.TabPage設計条件2.TabIndex = 1
        Me.TabPage設計条件2.Text = "設計条件(2)"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label62)
        Me.GroupBox17.Controls.Add(Me.Label61)
        Me.GroupBox17.Controls.Add(Me.txt扶壁有効幅)
        Me.GroupBox17.Controls.Add(Me.txt扶壁中心間隔)
        Me.GroupBox17.Controls.Add(Me.Label54)
        Me.GroupBox17.Controls.Add(Me.Label55)
        Me.GroupBox17.Location = New System.Drawing.Point(418, 499)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(266, 84)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "扶壁"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(211, 52)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(36, 15)
        Me.Label62.TabIndex = 16
        Me.Label62.Text = "(cm)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(211, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(36, 15)
        Me.Label61.TabIndex = 15
        Me.Label61.Text = "(cm)"
        '
        'txt扶壁有効幅
        '
        Me.txt扶壁有効幅.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt扶壁有効幅.Location = New System.Drawing.Point(122, 49)
        Me.txt扶壁有効幅.Name = "txt扶壁有効幅"
        Me.txt扶壁有効幅.Size = New System.Drawing.Size(83, 22)
        Me.txt扶壁有効幅.TabIndex = 1
        Me.txt扶壁有効幅.Text = "0.0"
        '
        'txt扶壁中心間隔
        '
        Me.txt扶壁中心間隔.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt扶壁中心間隔.Location = New System.Drawing.Point(122, 25)
        Me.txt扶壁中心間隔.Name = "txt扶壁中心間隔"
        Me.txt扶壁中心間隔.Size = New System.Drawing.Size(83, 22)
        Me.txt扶壁中心間隔.TabIndex = 0
        Me.txt扶壁中心間隔.Text = "0.00"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(11, 52)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(52, 15)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "有効幅"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(11, 28)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(92, 15)
        Me.Label55.TabIndex = 1
        Me.Label55.Text = "中心間隔Cφ"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label60)
        Me.GroupBox16.Controls.Add(Me.Label56)
        Me.GroupBox16.Controls.Add(Me.txtけん引力作用位置)
        Me.GroupBox16.Controls.Add(Me.txtけん引力作用力)
        Me.GroupBox16.Controls.Add(Me.Label52)
        Me.GroupBox16.Controls.Add(Me.Label53)
        Me.GroupBox16.Location = New System.Drawing.Point(632, 378)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(266, 92)
        Me.GroupBox16.TabIndex = 5
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "けん引力"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(211, 54)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(28, 15)
        Me.Label60.TabIndex = 16
        Me.Label60.Text = "(m)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(211, 30)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 15)
        Me.Label56.TabIndex = 15
        Me.Label56.Text = "(kN/m)"
        '
        'txtけん引力作用位置
        '
        Me.txtけん引力作用位置.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtけん引力作用位置.Location = New System.Drawing.Point(122, 51)
        Me.txtけん引力作用位置.Name = "txtけん引力作用位置"
        Me.txtけん引力作用位置.Size = New System.Drawing.Size(83, 22)
        Me.txtけん引力作用位置.TabIndex = 1
        Me.txtけん引力作用位置.Text = "0.000"
        '
        'txtけん引力作用力
        '
        Me.txtけん引力作用力.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtけん引力作用力.Location = New System.Drawing.Point(122, 27)
        Me.txtけん引力作用力.Name = "txtけん引力作用力"
        Me.txtけん引力作用力.Size = New System.Drawing.Size(83, 22)
        Me.txtけん引力作用力.TabIndex = 0
        Me.txtけん引力作用力.Text = "0.000"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(11, 54)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(107, 15)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "作用位置(標高)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(11, 30)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(103, 15)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "作用力 (kN/m)"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土飽和C)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土飽和B)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土飽和A)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土水中C)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土水中B)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土水中A)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土湿潤C)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土湿潤B)
        Me.GroupBox15.Controls.Add(Me.Txtr裏込土湿潤A)
        Me.GroupBox15.Controls.Add(Me.txtr海水)
        Me.GroupBox15.Controls.Add(Me.txtr無筋コンクリ)
        Me.GroupBox15.Controls.Add(Me.txtr鉄筋コンクリ)
        Me.GroupBox15.Controls.Add(Me.Label64)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.Label63)
        Me.GroupBox15.Controls.Add(Me.Label65)
        Me.GroupBox15.Controls.Add(Me.Label66)
        Me.GroupBox15.Controls.Add(Me.Label67)
        Me.GroupBox15.Controls.Add(Me.Label68)
        Me.GroupBox15.Location = New System.Drawing.Point(19, 388)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(381, 195)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "単位体積重量(kN/m3)"
        '
        'Txtr裏込土飽和C
        '
        Me.Txtr裏込土飽和C.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土飽和C.Location = New System.Drawing.Point(283, 161)
        Me.Txtr裏込土飽和C.Name = "Txtr裏込土飽和C"
        Me.Txtr裏込土飽和C.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土飽和C.TabIndex = 11
        Me.Txtr裏込土飽和C.Text = "20.00"
        '
        'Txtr裏込土飽和B
        '
        Me.Txtr裏込土飽和B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土飽和B.Location = New System.Drawing.Point(194, 161)
        Me.Txtr裏込土飽和B.Name = "Txtr裏込土飽和B"
        Me.Txtr裏込土飽和B.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土飽和B.TabIndex = 10
        Me.Txtr裏込土飽和B.Text = "20.00"
        '
        'Txtr裏込土飽和A
        '
        Me.Txtr裏込土飽和A.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土飽和A.Location = New System.Drawing.Point(105, 161)
        Me.Txtr裏込土飽和A.Name = "Txtr裏込土飽和A"
        Me.Txtr裏込土飽和A.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土飽和A.TabIndex = 9
        Me.Txtr裏込土飽和A.Text = "20.00"
        '
        'Txtr裏込土水中C
        '
        Me.Txtr裏込土水中C.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土水中C.Location = New System.Drawing.Point(283, 133)
        Me.Txtr裏込土水中C.Name = "Txtr裏込土水中C"
        Me.Txtr裏込土水中C.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土水中C.TabIndex = 8
        Me.Txtr裏込土水中C.Text = "10.00"
        '
        'Txtr裏込土水中B
        '
        Me.Txtr裏込土水中B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土水中B.Location = New System.Drawing.Point(194, 133)
        Me.Txtr裏込土水中B.Name = "Txtr裏込土水中B"
        Me.Txtr裏込土水中B.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土水中B.TabIndex = 7
        Me.Txtr裏込土水中B.Text = "10.00"
        '
        'Txtr裏込土水中A
        '
        Me.Txtr裏込土水中A.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土水中A.Location = New System.Drawing.Point(105, 133)
        Me.Txtr裏込土水中A.Name = "Txtr裏込土水中A"
        Me.Txtr裏込土水中A.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土水中A.TabIndex = 6
        Me.Txtr裏込土水中A.Text = "10.00"
        '
        'Txtr裏込土湿潤C
        '
        Me.Txtr裏込土湿潤C.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土湿潤C.Location = New System.Drawing.Point(283, 105)
        Me.Txtr裏込土湿潤C.Name = "Txtr裏込土湿潤C"
        Me.Txtr裏込土湿潤C.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土湿潤C.TabIndex = 5
        Me.Txtr裏込土湿潤C.Text = "18.00"
        '
        'Txtr裏込土湿潤B
        '
        Me.Txtr裏込土湿潤B.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土湿潤B.Location = New System.Drawing.Point(194, 105)
        Me.Txtr裏込土湿潤B.Name = "Txtr裏込土湿潤B"
        Me.Txtr裏込土湿潤B.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土湿潤B.TabIndex = 4
        Me.Txtr裏込土湿潤B.Text = "18.00"
        '
        'Txtr裏込土湿潤A
        '
        Me.Txtr裏込土湿潤A.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtr裏込土湿潤A.Location = New System.Drawing.Point(105, 105)
        Me.Txtr裏込土湿潤A.Name = "Txtr裏込土湿潤A"
        Me.Txtr裏込土湿潤A.Size = New System.Drawing.Size(83, 22)
        Me.Txtr裏込土湿潤A.TabIndex = 3
        Me.Txtr裏込土湿潤A.Text = "18.00"
        '
        'txtr海水
        '
        Me.txtr海水.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtr海水.Location = New System.Drawing.Point(283, 51)
        Me.txtr海水.Name = "txtr海水"
        Me.txtr海水.Size = New System.Drawing.Size(83, 22)
        Me.txtr海水.TabIndex = 2
        Me.txtr海水.Text = "10.10"
        '
        'txtr無筋コンクリ
        '
        Me.txtr無筋コンクリ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtr無筋コンクリ.Location = New System.Drawing.Point(194, 51)
        Me.txtr無筋コンクリ.Name = "txtr無筋コンクリ"
        Me.txtr無筋コンクリ.Size = New System.Drawing.Size(83, 22)
        Me.txtr無筋コンクリ.TabIndex = 1
        Me.txtr無筋コンクリ.Text = "22.60"
        '
        'txtr鉄筋コンクリ
        '
        Me.txtr鉄筋コンクリ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtr鉄筋コンクリ.Location = New System.Drawing.Point(105, 51)
        Me.txtr鉄筋コンクリ.Name = "txtr鉄筋コンクリ"
        Me.txtr鉄筋コンクリ.Size = New System.Drawing.Size(83, 22)
        Me.txtr鉄筋コンクリ.TabIndex = 0
        Me.txtr鉄筋コンクリ.Text = "24.00"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(303, 28)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 15)
        Me.Label64.TabIndex = 44
        Me.Label64.Text = "海水"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(306, 87)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(32, 15)
        Me.Label57.TabIndex = 43
        Me.Label57.Text = "C層"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(215, 87)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(32, 15)
        Me.Label58.TabIndex = 36
        Me.Label58.Text = "B層"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(194, 27)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(86, 15)
        Me.Label59.TabIndex = 35
        Me.Label59.Text = "無筋ｺﾝｸﾘｰﾄ"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(12, 164)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(87, 15)
        Me.Label63.TabIndex = 23
        Me.Label63.Text = "裏込土 飽和"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(130, 87)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(31, 15)
        Me.Label65.TabIndex = 16
        Me.Label65.Text = "A層"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(102, 27)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(86, 15)
        Me.Label66.TabIndex = 13
        Me.Label66.Text = "鉄筋ｺﾝｸﾘｰﾄ"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(12, 136)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(87, 15)
        Me.Label67.TabIndex = 12
        Me.Label67.Text = "裏込土 水中"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(12, 108)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(87, 15)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = "裏込土 湿潤"
        '
        'GroupBoxWlim
        '
        Me.GroupBoxWlim.Controls.Add(Me.txtWlim1)
        Me.GroupBoxWlim.Controls.Add(Me.txtWlim0)
        Me.GroupBoxWlim.Controls.Add(Me.Label26)
        Me.GroupBoxWlim.Controls.Add(Me.Label28)
        Me.GroupBoxWlim.Location = New System.Drawing.Point(708, 499)
        Me.GroupBoxWlim.Name = "GroupBoxWlim"
        Me.GroupBoxWlim.Size = New System.Drawing.Size(188, 82)
        Me.GroupBoxWlim.TabIndex = 6
        Me.GroupBoxWlim.TabStop = False
        Me.GroupBoxWlim.Text = "許容ひび割れ幅Wlimの係数"
        '
        'txtWlim1
        '
        Me.txtWlim1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtWlim1.Location = New System.Drawing.Point(93, 49)
        Me.txtWlim1.Name = "txtWlim1"
        Me.txtWlim1.Size = New System.Drawing.Size(83, 22)
        Me.txtWlim1.TabIndex = 1
        Me.txtWlim1.Text = "0.0040"
        '
        'txtWlim0
        '
        Me.txtWlim0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtWlim0.Location = New System.Drawing.Point(93, 25)
        Me.txtWlim0.Name = "txtWlim0"
        Me.txtWlim0.Size = New System.Drawing.Size(83, 22)
        Me.txtWlim0.TabIndex = 0
        Me.txtWlim0.Text = "0.0035"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 52)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 15)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "上(内)筋"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(62, 15)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "下(外)筋"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txt上載荷重引き波時)
        Me.GroupBox12.Controls.Add(Me.txt上載荷重地震時)
        Me.GroupBox12.Controls.Add(Me.txt上載荷重常時)
        Me.GroupBox12.Controls.Add(Me.Label41)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Location = New System.Drawing.Point(418, 378)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(196, 109)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "上載荷重(kN/m2)"
        '
        'txt上載荷重引き波時
        '
        Me.txt上載荷重引き波時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt上載荷重引き波時.Location = New System.Drawing.Point(93, 74)
        Me.txt上載荷重引き波時.Name = "txt上載荷重引き波時"
        Me.txt上載荷重引き波時.Size = New System.Drawing.Size(83, 22)
        Me.txt上載荷重引き波時.TabIndex = 2
        Me.txt上載荷重引き波時.Text = "0.000"
        '
        'txt上載荷重地震時
        '
        Me.txt上載荷重地震時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt上載荷重地震時.Location = New System.Drawing.Point(93, 49)
        Me.txt上載荷重地震時.Name = "txt上載荷重地震時"
        Me.txt上載荷重地震時.Size = New System.Drawing.Size(83, 22)
        Me.txt上載荷重地震時.TabIndex = 1
        Me.txt上載荷重地震時.Text = "5.000"
        '
        'txt上載荷重常時
        '
        Me.txt上載荷重常時.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt上載荷重常時.Location = New System.Drawing.Point(93, 25)
        Me.txt上載荷重常時.Name = "txt上載荷重常時"
        Me.txt上載荷重常時.Size = New System.Drawing.Size(83, 22)
        Me.txt上載荷重常時.TabIndex = 0
        Me.txt上載荷重常時.Text = "10.000"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 76)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(63, 15)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "引き波時"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(12, 51)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 15)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "地震時"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 27)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 15)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "常時"
        '
        'GroupBox設計条件2左上
        '
        Me.GroupBox設計条件2左上.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox設計条件2左上.Location = New System.Drawing.Point(18, 13)
        Me.GroupBox設計条件2左上.Name = "GroupBox設計条件2左上"
        Me.GroupBox設計条件2左上.Size = New System.Drawing.Size(190, 66)
        Me.GroupBox設計条件2左上.TabIndex = 0
        Me.GroupBox設計条件2左上.TabStop = False
        Me.GroupBox設計条件2左上.Text = "初期決め用非表示"
        Me.GroupBox設計条件2左上.Visible = False
        '
        'GroupBox材料の特性値
        '
        Me.GroupBox材料の特性値.Controls.Add(Me.Label130)
        Me.GroupBox材料の特性値.Controls.Add(Me.GroupBoxT1d)
        Me.GroupBox材料の特性値.Controls.Add(Me.txtSTnm1)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label25)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label27)
        Me.GroupBox材料の特性値.Controls.Add(Me.txtFyk1)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label29)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label30)
        Me.GroupBox材料の特性値.Controls.Add(Me.txtSTnm0)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label22)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label23)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label21)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label20)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label19)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label18)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label17)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label16)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label15)
        Me.GroupBox材料の特性値.Controls.Add(Me.txtEs)
        Me.GroupBox材料の特性値.Controls.Add(Me.txtFyk0)
        Me.GroupBox材料の特性値.Controls.Add(Me.txtEc)
        Me.GroupBox材料の特性値.Controls.Add(Me.txtfdck)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label7)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label8)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label12)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label13)
        Me.GroupBox材料の特性値.Controls.Add(Me.Label14)
        Me.GroupBox材料の特性値.Location = New System.Drawing.Point(418, 13)
        Me.GroupBox材料の特性値.Name = "GroupBox材料の特性値"
        Me.GroupBox材料の特性値.Size = New System.Drawing.Size(382, 346)
        Me.GroupBox材料の特性値.TabIndex = 2
        Me.GroupBox材料の特性値.TabStop = False
        Me.GroupBox材料の特性値.Text = "材料の特性値"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label130.Location = New System.Drawing.Point(147, 19)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(208, 15)
        Me.Label130.TabIndex = 39
        Me.Label130.Text = "※裏に許容応力度GroupBoxあり"
        Me.Label130.Visible = False
        '
        'GroupBoxT1d
        '
        Me.GroupBoxT1d.Controls.Add(Me.RadioButton吊筋降伏強度Sw1)
        Me.GroupBoxT1d.Controls.Add(Me.RadioButton吊筋降伏強度Sw0)
        Me.GroupBoxT1d.Location = New System.Drawing.Point(15, 253)
        Me.GroupBoxT1d.Name = "GroupBoxT1d"
        Me.GroupBoxT1d.Size = New System.Drawing.Size(333, 78)
        Me.GroupBoxT1d.TabIndex = 32
        Me.GroupBoxT1d.TabStop = False
        Me.GroupBoxT1d.Text = "T1dに使用する降伏強度"
        '
        'RadioButton吊筋降伏強度Sw1
        '
        Me.RadioButton吊筋降伏強度Sw1.AutoSize = True
        Me.RadioButton吊筋降伏強度Sw1.Location = New System.Drawing.Point(17, 48)
        Me.RadioButton吊筋降伏強度Sw1.Name = "RadioButton吊筋降伏強度Sw1"
        Me.RadioButton吊筋降伏強度Sw1.Size = New System.Drawing.Size(238, 19)
        Me.RadioButton吊筋降伏強度Sw1.TabIndex = 1
        Me.RadioButton吊筋降伏強度Sw1.TabStop = True
        Me.RadioButton吊筋降伏強度Sw1.Text = "fyd：引張降伏強度を使用(事例集)"
        Me.RadioButton吊筋降伏強度Sw1.UseVisualStyleBackColor = True
        '
        'RadioButton吊筋降伏強度Sw0
        '
        Me.RadioButton吊筋降伏強度Sw0.AutoSize = True
        Me.RadioButton吊筋降伏強度Sw0.Location = New System.Drawing.Point(17, 23)
        Me.RadioButton吊筋降伏強度Sw0.Name = "RadioButton吊筋降伏強度Sw0"
        Me.RadioButton吊筋降伏強度Sw0.Size = New System.Drawing.Size(240, 19)
        Me.RadioButton吊筋降伏強度Sw0.TabIndex = 0
        Me.RadioButton吊筋降伏強度Sw0.TabStop = True
        Me.RadioButton吊筋降伏強度Sw0.Text = "fvyd：せん断降伏強度を使用(基準)"
        Me.RadioButton吊筋降伏強度Sw0.UseVisualStyleBackColor = True
        '
        'txtSTnm1
        '
        Me.txtSTnm1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSTnm1.Location = New System.Drawing.Point(194, 195)
        Me.txtSTnm1.Name = "txtSTnm1"
        Me.txtSTnm1.Size = New System.Drawing.Size(83, 22)
        Me.txtSTnm1.TabIndex = 5
        Me.txtSTnm1.Text = "SS400"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(283, 223)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 15)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "(N/mm2)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(158, 223)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 15)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "fyk"
        '
        'txtFyk1
        '
        Me.txtFyk1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFyk1.Location = New System.Drawing.Point(194, 220)
        Me.txtFyk1.Name = "txtFyk1"
        Me.txtFyk1.Size = New System.Drawing.Size(83, 22)
        Me.txtFyk1.TabIndex = 6
        Me.txtFyk1.Text = "235.0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 223)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(97, 15)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "引張降伏強度"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 198)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 15)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "○吊鉄筋"
        '
        'txtSTnm0
        '
        Me.txtSTnm0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSTnm0.Location = New System.Drawing.Point(194, 110)
        Me.txtSTnm0.Name = "txtSTnm0"
        Me.txtSTnm0.Size = New System.Drawing.Size(83, 22)
        Me.txtSTnm0.TabIndex = 2
        Me.txtSTnm0.Text = "SD345"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(283, 162)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 15)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "(kN/mm2)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(283, 138)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 15)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "(N/mm2)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(158, 163)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 15)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Es"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(158, 138)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 15)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "fyk"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(158, 76)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 15)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "Ec"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(283, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 15)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "(kN/mm2)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(283, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 15)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "(N/mm2)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(158, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 15)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "f'ck"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(21, 163)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 15)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "ヤング係数"
        '
        'txtEs
        '
        Me.txtEs.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEs.Location = New System.Drawing.Point(194, 160)
        Me.txtEs.Name = "txtEs"
        Me.txtEs.Size = New System.Drawing.Size(83, 22)
        Me.txtEs.TabIndex = 4
        Me.txtEs.Text = "200.0"
        '
        'txtFyk0
        '
        Me.txtFyk0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFyk0.Location = New System.Drawing.Point(194, 135)
        Me.txtFyk0.Name = "txtFyk0"
        Me.txtFyk0.Size = New System.Drawing.Size(83, 22)
        Me.txtFyk0.TabIndex = 3
        Me.txtFyk0.Text = "345.0"
        '
        'txtEc
        '
        Me.txtEc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEc.Location = New System.Drawing.Point(194, 73)
        Me.txtEc.Name = "txtEc"
        Me.txtEc.Size = New System.Drawing.Size(83, 22)
        Me.txtEc.TabIndex = 1
        Me.txtEc.Text = "25.0"
        '
        'txtfdck
        '
        Me.txtfdck.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtfdck.Location = New System.Drawing.Point(194, 49)
        Me.txtfdck.Name = "txtfdck"
        Me.txtfdck.Size = New System.Drawing.Size(83, 22)
        Me.txtfdck.TabIndex = 0
        Me.txtfdck.Text = "24.0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "引張降伏強度"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "○主鉄筋"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 15)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "ヤング係数"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(21, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "設計基準強度"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 15)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "○コンクリート"
        '
        'GroupBox許容応力度
        '
        Me.GroupBox許容応力度.Controls.Add(Me.Label115)
        Me.GroupBox許容応力度.Controls.Add(Me.txt鉄筋Type2Ta)
        Me.GroupBox許容応力度.Controls.Add(Me.Label118)
        Me.GroupBox許容応力度.Controls.Add(Me.Label113)
        Me.GroupBox許容応力度.Controls.Add(Me.txt鉄筋Type2Zsa)
        Me.GroupBox許容応力度.Controls.Add(Me.Label114)
        Me.GroupBox許容応力度.Controls.Add(Me.txt鉄筋Type2)
        Me.GroupBox許容応力度.Controls.Add(Me.Label109)
        Me.GroupBox許容応力度.Controls.Add(Me.txtTaEtc)
        Me.GroupBox許容応力度.Controls.Add(Me.Label128)
        Me.GroupBox許容応力度.Controls.Add(Me.Label127)
        Me.GroupBox許容応力度.Controls.Add(Me.txt鉄筋Type1)
        Me.GroupBox許容応力度.Controls.Add(Me.Label110)
        Me.GroupBox許容応力度.Controls.Add(Me.txt鉄筋Type1Zsa)
        Me.GroupBox許容応力度.Controls.Add(Me.Label111)
        Me.GroupBox許容応力度.Controls.Add(Me.Label112)
        Me.GroupBox許容応力度.Controls.Add(Me.txtTaFuheki)
        Me.GroupBox許容応力度.Controls.Add(Me.Label116)
        Me.GroupBox許容応力度.Controls.Add(Me.Label117)
        Me.GroupBox許容応力度.Controls.Add(Me.Label120)
        Me.GroupBox許容応力度.Controls.Add(Me.txtToa)
        Me.GroupBox許容応力度.Controls.Add(Me.txtZca)
        Me.GroupBox許容応力度.Controls.Add(Me.txtZck)
        Me.GroupBox許容応力度.Controls.Add(Me.Label122)
        Me.GroupBox許容応力度.Controls.Add(Me.Label123)
        Me.GroupBox許容応力度.Controls.Add(Me.Label124)
        Me.GroupBox許容応力度.Controls.Add(Me.Label125)
        Me.GroupBox許容応力度.Controls.Add(Me.Label126)
        Me.GroupBox許容応力度.Location = New System.Drawing.Point(18, 13)
        Me.GroupBox許容応力度.Name = "GroupBox許容応力度"
        Me.GroupBox許容応力度.Size = New System.Drawing.Size(381, 369)
        Me.GroupBox許容応力度.TabIndex = 2
        Me.GroupBox許容応力度.TabStop = False
        Me.GroupBox許容応力度.Text = "許容応力度(N/mm2)"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(151, 335)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(29, 15)
        Me.Label115.TabIndex = 42
        Me.Label115.Text = "τa"
        '
        'txt鉄筋Type2Ta
        '
        Me.txt鉄筋Type2Ta.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt鉄筋Type2Ta.Location = New System.Drawing.Point(194, 332)
        Me.txt鉄筋Type2Ta.Name = "txt鉄筋Type2Ta"
        Me.txt鉄筋Type2Ta.Size = New System.Drawing.Size(83, 22)
        Me.txt鉄筋Type2Ta.TabIndex = 9
        Me.txt鉄筋Type2Ta.Text = "78.0"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(21, 335)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(122, 15)
        Me.Label118.TabIndex = 40
        Me.Label118.Text = "許容せん断応力度"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(151, 307)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(36, 15)
        Me.Label113.TabIndex = 39
        Me.Label113.Text = "σsa"
        '
        'txt鉄筋Type2Zsa
        '
        Me.txt鉄筋Type2Zsa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt鉄筋Type2Zsa.Location = New System.Drawing.Point(194, 304)
        Me.txt鉄筋Type2Zsa.Name = "txt鉄筋Type2Zsa"
        Me.txt鉄筋Type2Zsa.Size = New System.Drawing.Size(83, 22)
        Me.txt鉄筋Type2Zsa.TabIndex = 8
        Me.txt鉄筋Type2Zsa.Text = "137.0"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(21, 307)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(112, 15)
        Me.Label114.TabIndex = 37
        Me.Label114.Text = "許容引張応力度"
        '
        'txt鉄筋Type2
        '
        Me.txt鉄筋Type2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt鉄筋Type2.Location = New System.Drawing.Point(24, 270)
        Me.txt鉄筋Type2.Name = "txt鉄筋Type2"
        Me.txt鉄筋Type2.Size = New System.Drawing.Size(83, 22)
        Me.txt鉄筋Type2.TabIndex = 7
        Me.txt鉄筋Type2.Text = "SS400"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(151, 159)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(37, 15)
        Me.Label109.TabIndex = 35
        Me.Label109.Text = "τoa"
        '
        'txtTaEtc
        '
        Me.txtTaEtc.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaEtc.Location = New System.Drawing.Point(283, 131)
        Me.txtTaEtc.Name = "txtTaEtc"
        Me.txtTaEtc.Size = New System.Drawing.Size(83, 22)
        Me.txtTaEtc.TabIndex = 3
        Me.txtTaEtc.Text = "0.90"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(293, 107)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(45, 15)
        Me.Label128.TabIndex = 33
        Me.Label128.Text = "その他"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(194, 107)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(37, 15)
        Me.Label127.TabIndex = 32
        Me.Label127.Text = "扶壁"
        '
        'txt鉄筋Type1
        '
        Me.txt鉄筋Type1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt鉄筋Type1.Location = New System.Drawing.Point(24, 204)
        Me.txt鉄筋Type1.Name = "txt鉄筋Type1"
        Me.txt鉄筋Type1.Size = New System.Drawing.Size(83, 22)
        Me.txt鉄筋Type1.TabIndex = 5
        Me.txt鉄筋Type1.Text = "SD295A"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(151, 244)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(36, 15)
        Me.Label110.TabIndex = 27
        Me.Label110.Text = "σsa"
        '
        'txt鉄筋Type1Zsa
        '
        Me.txt鉄筋Type1Zsa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt鉄筋Type1Zsa.Location = New System.Drawing.Point(194, 241)
        Me.txt鉄筋Type1Zsa.Name = "txt鉄筋Type1Zsa"
        Me.txt鉄筋Type1Zsa.Size = New System.Drawing.Size(83, 22)
        Me.txt鉄筋Type1Zsa.TabIndex = 6
        Me.txt鉄筋Type1Zsa.Text = "176.0"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(21, 244)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(112, 15)
        Me.Label111.TabIndex = 23
        Me.Label111.Text = "許容引張応力度"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(12, 184)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(52, 15)
        Me.Label112.TabIndex = 22
        Me.Label112.Text = "○鉄筋"
        '
        'txtTaFuheki
        '
        Me.txtTaFuheki.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaFuheki.Location = New System.Drawing.Point(194, 131)
        Me.txtTaFuheki.Name = "txtTaFuheki"
        Me.txtTaFuheki.Size = New System.Drawing.Size(83, 22)
        Me.txtTaFuheki.TabIndex = 2
        Me.txtTaFuheki.Text = "0.45"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(151, 134)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(29, 15)
        Me.Label116.TabIndex = 17
        Me.Label116.Text = "τa"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(151, 76)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(37, 15)
        Me.Label117.TabIndex = 16
        Me.Label117.Text = "σca"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(151, 52)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(37, 15)
        Me.Label120.TabIndex = 13
        Me.Label120.Text = "σck"
        '
        'txtToa
        '
        Me.txtToa.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtToa.Location = New System.Drawing.Point(194, 156)
        Me.txtToa.Name = "txtToa"
        Me.txtToa.Size = New System.Drawing.Size(83, 22)
        Me.txtToa.TabIndex = 4
        Me.txtToa.Text = "1.60"
        '
        'txtZca
        '
        Me.txtZca.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZca.Location = New System.Drawing.Point(194, 73)
        Me.txtZca.Name = "txtZca"
        Me.txtZca.Size = New System.Drawing.Size(83, 22)
        Me.txtZca.TabIndex = 1
        Me.txtZca.Text = "9.0"
        '
        'txtZck
        '
        Me.txtZck.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZck.Location = New System.Drawing.Point(194, 49)
        Me.txtZck.Name = "txtZck"
        Me.txtZck.Size = New System.Drawing.Size(83, 22)
        Me.txtZck.TabIndex = 0
        Me.txtZck.Text = "24.0"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(21, 159)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(112, 15)
        Me.Label122.TabIndex = 4
        Me.Label122.Text = "許容付着応力度"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(21, 134)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(122, 15)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "許容せん断応力度"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(21, 76)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(112, 15)
        Me.Label124.TabIndex = 2
        Me.Label124.Text = "許容圧縮応力度"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(21, 52)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(97, 15)
        Me.Label125.TabIndex = 1
        Me.Label125.Text = "設計基準強度"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(12, 27)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(85, 15)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = "○コンクリート"
        '
        'TabPage設計条件3
        '
        Me.TabPage設計条件3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage設計条件3.Controls.Add(Me.GroupBox1)
        Me.TabPage設計条件3.Controls.Add(Me.GroupBox14)
        Me.TabPage設計条件3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage設計条件3.Name = "TabPage設計条件3"
        Me.TabPage設計条件3.Size = New System.Drawing.Size(1125, 610)
        Me.TabPage設計条件3.TabIndex = 3
        Me.TabPage設計条件3.Text = "設計条件(3)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel有効かぶり入力値)
        Me.GroupBox1.Controls.Add(Me.Radio有効かぶりSw1)
        Me.GroupBox1.Controls.Add(Me.Radio有効かぶりSw0)
        Me.GroupBox1.Location = New System.Drawing.Point(451, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 192)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "主鉄筋の有効かぶり(cm)"
        '
        'Panel有効かぶり入力値
        '
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label657)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label656)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label655)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label561)
        Me.Panel有効かぶり入力値.Controls.Add(Me.txt有効かぶり前壁外)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label564)
        Me.Panel有効かぶり入力値.Controls.Add(Me.txt有効かぶり底版上)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label609)
        Me.Panel有効かぶり入力値.Controls.Add(Me.txt有効かぶりフーチング上)
        Me.Panel有効かぶり入力値.Controls.Add(Me.txt有効かぶりフーチング下)
        Me.Panel有効かぶり入力値.Controls.Add(Me.txt有効かぶり底版下)
        Me.Panel有効かぶり入力値.Controls.Add(Me.txt有効かぶり前壁内)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label653)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label651)
        Me.Panel有効かぶり入力値.Controls.Add(Me.Label652)
        Me.Panel有効かぶり入力値.Location = New System.Drawing.Point(19, 84)
        Me.Panel有効かぶり入力値.Name = "Panel有効かぶり入力値"
        Me.Panel有効かぶり入力値.Size = New System.Drawing.Size(306, 87)
        Me.Panel有効かぶり入力値.TabIndex = 2
        '
        'Label657
        '
        Me.Label657.AutoSize = True
        Me.Label657.Location = New System.Drawing.Point(13, 8)
        Me.Label657.Name = "Label657"
        Me.Label657.Size = New System.Drawing.Size(37, 15)
        Me.Label657.TabIndex = 1
        Me.Label657.Text = "前壁"
        '
        'Label656
        '
        Me.Label656.AutoSize = True
        Me.Label656.Location = New System.Drawing.Point(13, 32)
        Me.Label656.Name = "Label656"
        Me.Label656.Size = New System.Drawing.Size(37, 15)
        Me.Label656.TabIndex = 2
        Me.Label656.Text = "底版"
        '
        'Label655
        '
        Me.Label655.AutoSize = True
        Me.Label655.Location = New System.Drawing.Point(13, 57)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(64, 15)
        Me.Label655.TabIndex = 4
        Me.Label655.Text = "フーチング"
        '
        'Label561
        '
        Me.Label561.AutoSize = True
        Me.Label561.Location = New System.Drawing.Point(214, 57)
        Me.Label561.Name = "Label561"
        Me.Label561.Size = New System.Drawing.Size(22, 15)
        Me.Label561.TabIndex = 37
        Me.Label561.Text = "下"
        '
        'txt有効かぶり前壁外
        '
        Me.txt有効かぶり前壁外.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効かぶり前壁外.Location = New System.Drawing.Point(163, 5)
        Me.txt有効かぶり前壁外.Name = "txt有効かぶり前壁外"
        Me.txt有効かぶり前壁外.Size = New System.Drawing.Size(45, 22)
        Me.txt有効かぶり前壁外.TabIndex = 0
        Me.txt有効かぶり前壁外.Text = "7.0"
        '
        'Label564
        '
        Me.Label564.AutoSize = True
        Me.Label564.Location = New System.Drawing.Point(214, 32)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(22, 15)
        Me.Label564.TabIndex = 36
        Me.Label564.Text = "下"
        '
        'txt有効かぶり底版上
        '
        Me.txt有効かぶり底版上.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効かぶり底版上.Location = New System.Drawing.Point(163, 29)
        Me.txt有効かぶり底版上.Name = "txt有効かぶり底版上"
        Me.txt有効かぶり底版上.Size = New System.Drawing.Size(45, 22)
        Me.txt有効かぶり底版上.TabIndex = 2
        Me.txt有効かぶり底版上.Text = "5.0"
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Location = New System.Drawing.Point(214, 8)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(22, 15)
        Me.Label609.TabIndex = 35
        Me.Label609.Text = "内"
        '
        'txt有効かぶりフーチング上
        '
        Me.txt有効かぶりフーチング上.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効かぶりフーチング上.Location = New System.Drawing.Point(163, 54)
        Me.txt有効かぶりフーチング上.Name = "txt有効かぶりフーチング上"
        Me.txt有効かぶりフーチング上.Size = New System.Drawing.Size(45, 22)
        Me.txt有効かぶりフーチング上.TabIndex = 4
        Me.txt有効かぶりフーチング上.Text = "8.0"
        '
        'txt有効かぶりフーチング下
        '
        Me.txt有効かぶりフーチング下.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効かぶりフーチング下.Location = New System.Drawing.Point(250, 54)
        Me.txt有効かぶりフーチング下.Name = "txt有効かぶりフーチング下"
        Me.txt有効かぶりフーチング下.Size = New System.Drawing.Size(45, 22)
        Me.txt有効かぶりフーチング下.TabIndex = 5
        Me.txt有効かぶりフーチング下.Text = "8.0"
        '
        'txt有効かぶり底版下
        '
        Me.txt有効かぶり底版下.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効かぶり底版下.Location = New System.Drawing.Point(250, 29)
        Me.txt有効かぶり底版下.Name = "txt有効かぶり底版下"
        Me.txt有効かぶり底版下.Size = New System.Drawing.Size(45, 22)
        Me.txt有効かぶり底版下.TabIndex = 3
        Me.txt有効かぶり底版下.Text = "7.0"
        '
        'txt有効かぶり前壁内
        '
        Me.txt有効かぶり前壁内.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt有効かぶり前壁内.Location = New System.Drawing.Point(250, 5)
        Me.txt有効かぶり前壁内.Name = "txt有効かぶり前壁内"
        Me.txt有効かぶり前壁内.Size = New System.Drawing.Size(45, 22)
        Me.txt有効かぶり前壁内.TabIndex = 1
        Me.txt有効かぶり前壁内.Text = "5.0"
        '
        'Label653
        '
        Me.Label653.AutoSize = True
        Me.Label653.Location = New System.Drawing.Point(127, 8)
        Me.Label653.Name = "Label653"
        Me.Label653.Size = New System.Drawing.Size(22, 15)
        Me.Label653.TabIndex = 13
        Me.Label653.Text = "外"
        '
        'Label651
        '
        Me.Label651.AutoSize = True
        Me.Label651.Location = New System.Drawing.Point(127, 57)
        Me.Label651.Name = "Label651"
        Me.Label651.Size = New System.Drawing.Size(22, 15)
        Me.Label651.TabIndex = 17
        Me.Label651.Text = "上"
        '
        'Label652
        '
        Me.Label652.AutoSize = True
        Me.Label652.Location = New System.Drawing.Point(127, 32)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(22, 15)
        Me.Label652.TabIndex = 16
        Me.Label652.Text = "上"
        '
        'Radio有効かぶりSw1
        '
        Me.Radio有効かぶりSw1.AutoSize = True
        Me.Radio有効かぶりSw1.Location = New System.Drawing.Point(19, 52)
        Me.Radio有効かぶりSw1.Name = "Radio有効かぶりSw1"
        Me.Radio有効かぶりSw1.Size = New System.Drawing.Size(70, 19)
        Me.Radio有効かぶりSw1.TabIndex = 1
        Me.Radio有効かぶりSw1.TabStop = True
        Me.Radio有効かぶりSw1.Text = "入力値"
        Me.Radio有効かぶりSw1.UseVisualStyleBackColor = True
        '
        'Radio有効かぶりSw0
        '
        Me.Radio有効かぶりSw0.AutoSize = True
        Me.Radio有効かぶりSw0.Location = New System.Drawing.Point(19, 27)
        Me.Radio有効かぶりSw0.Name = "Radio有効かぶりSw0"
        Me.Radio有効かぶりSw0.Size = New System.Drawing.Size(85, 19)
        Me.Radio有効かぶりSw0.TabIndex = 0
        Me.Radio有効かぶりSw0.TabStop = True
        Me.Radio有効かぶりSw0.Text = "自動計算"
        Me.Radio有効かぶりSw0.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.Label47)
        Me.GroupBox14.Controls.Add(Me.Label40)
        Me.GroupBox14.Controls.Add(Me.Label39)
        Me.GroupBox14.Controls.Add(Me.Label34)
        Me.GroupBox14.Controls.Add(Me.Label35)
        Me.GroupBox14.Controls.Add(Me.Label36)
        Me.GroupBox14.Controls.Add(Me.txtかぶりフーチング下)
        Me.GroupBox14.Controls.Add(Me.txtかぶり底版下)
        Me.GroupBox14.Controls.Add(Me.txtかぶり前壁内)
        Me.GroupBox14.Controls.Add(Me.Label33)
        Me.GroupBox14.Controls.Add(Me.txtかぶり扶壁有3)
        Me.GroupBox14.Controls.Add(Me.Label24)
        Me.GroupBox14.Controls.Add(Me.txtかぶり扶壁有2)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.txtかぶり扶壁有1)
        Me.GroupBox14.Controls.Add(Me.Label32)
        Me.GroupBox14.Controls.Add(Me.Label37)
        Me.GroupBox14.Controls.Add(Me.Label38)
        Me.GroupBox14.Controls.Add(Me.Label42)
        Me.GroupBox14.Controls.Add(Me.Label45)
        Me.GroupBox14.Controls.Add(Me.txtかぶり扶壁純)
        Me.GroupBox14.Controls.Add(Me.txtかぶりフーチング上)
        Me.GroupBox14.Controls.Add(Me.txtかぶり底版上)
        Me.GroupBox14.Controls.Add(Me.txtかぶり前壁外)
        Me.GroupBox14.Controls.Add(Me.Label46)
        Me.GroupBox14.Controls.Add(Me.Label48)
        Me.GroupBox14.Controls.Add(Me.Label49)
        Me.GroupBox14.Location = New System.Drawing.Point(19, 16)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(413, 269)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "主鉄筋のかぶり(純かぶり)(cm)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Blue
        Me.Label51.Location = New System.Drawing.Point(139, 241)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(62, 15)
        Me.Label51.TabIndex = 42
        Me.Label51.Text = "となります"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.Blue
        Me.Label50.Location = New System.Drawing.Point(139, 220)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(182, 15)
        Me.Label50.TabIndex = 41
        Me.Label50.Text = "3段目 20cm(1,2,3段の中央)"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(139, 202)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(171, 15)
        Me.Label47.TabIndex = 40

    End Sub
End Class
