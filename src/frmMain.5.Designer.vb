Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.GroupBox3.Controls.Add(Me.Radio設計基準仕様0)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 405)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(350, 103)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "扶壁の断面と有効厚"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Magenta
        Me.Label1.Location = New System.Drawing.Point(8, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "※旧Verの設計基準オプションを名称変更"
        Me.Label1.Visible = False
        '
        'Radio設計基準仕様1
        '
        Me.Radio設計基準仕様1.AutoSize = True
        Me.Radio設計基準仕様1.Location = New System.Drawing.Point(11, 48)
        Me.Radio設計基準仕様1.Name = "Radio設計基準仕様1"
        Me.Radio設計基準仕様1.Size = New System.Drawing.Size(197, 19)
        Me.Radio設計基準仕様1.TabIndex = 1
        Me.Radio設計基準仕様1.TabStop = True
        Me.Radio設計基準仕様1.Text = "扶壁背面に直角(漁港基準)"
        Me.Radio設計基準仕様1.UseVisualStyleBackColor = True
        '
        'Radio設計基準仕様0
        '
        Me.Radio設計基準仕様0.AutoSize = True
        Me.Radio設計基準仕様0.Location = New System.Drawing.Point(11, 23)
        Me.Radio設計基準仕様0.Name = "Radio設計基準仕様0"
        Me.Radio設計基準仕様0.Size = New System.Drawing.Size(164, 19)
        Me.Radio設計基準仕様0.TabIndex = 0
        Me.Radio設計基準仕様0.TabStop = True
        Me.Radio設計基準仕様0.Text = "底版と平行(港湾基準)"
        Me.Radio設計基準仕様0.UseVisualStyleBackColor = True
        '
        'TabControl形状
        '
        Me.TabControl形状.Controls.Add(Me.TabPage形状寸法)
        Me.TabControl形状.Location = New System.Drawing.Point(1453, 649)
        Me.TabControl形状.Name = "TabControl形状"
        Me.TabControl形状.SelectedIndex = 0
        Me.TabControl形状.Size = New System.Drawing.Size(271, 70)
        Me.TabControl形状.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl形状.TabIndex = 1
        '
        'TabPage形状寸法
        '
        Me.TabPage形状寸法.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage形状寸法.Controls.Add(Me.Pic形状種類)
        Me.TabPage形状寸法.Controls.Add(Me.GroupBox26)
        Me.TabPage形状寸法.Controls.Add(Me.GroupBox扶壁数)
        Me.TabPage形状寸法.Controls.Add(Me.GroupBox13)
        Me.TabPage形状寸法.Location = New System.Drawing.Point(4, 25)
        Me.TabPage形状寸法.Name = "TabPage形状寸法"
        Me.TabPage形状寸法.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage形状寸法.Size = New System.Drawing.Size(263, 41)
        Me.TabPage形状寸法.TabIndex = 0
        Me.TabPage形状寸法.Text = "形状寸法"
        '
        'Pic形状種類
        '
        Me.Pic形状種類.BackColor = System.Drawing.Color.Black
        Me.Pic形状種類.Location = New System.Drawing.Point(19, 17)
        Me.Pic形状種類.Name = "Pic形状種類"
        Me.Pic形状種類.Size = New System.Drawing.Size(454, 355)
        Me.Pic形状種類.TabIndex = 3
        Me.Pic形状種類.TabStop = False
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.txt寸法前壁鉛直部高)
        Me.GroupBox26.Controls.Add(Me.txt寸法前壁水平距離)
        Me.GroupBox26.Controls.Add(Me.txtFhkA)
        Me.GroupBox26.Controls.Add(Me.txtFhkL)
        Me.GroupBox26.Controls.Add(Me.txt寸法フーチングハンチ)
        Me.GroupBox26.Controls.Add(Me.txt寸法フーチング厚)
        Me.GroupBox26.Controls.Add(Me.txt寸法フーチング長)
        Me.GroupBox26.Controls.Add(Me.Label140)
        Me.GroupBox26.Controls.Add(Me.Label141)
        Me.GroupBox26.Controls.Add(Me.Label142)
        Me.GroupBox26.Controls.Add(Me.Label143)
        Me.GroupBox26.Controls.Add(Me.Label144)
        Me.GroupBox26.Controls.Add(Me.Label145)
        Me.GroupBox26.Controls.Add(Me.Label146)
        Me.GroupBox26.Controls.Add(Me.txt寸法扶壁背高)
        Me.GroupBox26.Controls.Add(Me.txt寸法扶壁頂長)
        Me.GroupBox26.Controls.Add(Me.txt寸法ハンチ厚)
        Me.GroupBox26.Controls.Add(Me.txt寸法前壁厚)
        Me.GroupBox26.Controls.Add(Me.txt寸法底版奥行)
        Me.GroupBox26.Controls.Add(Me.txt寸法扶壁厚)
        Me.GroupBox26.Controls.Add(Me.txt寸法底版厚)
        Me.GroupBox26.Controls.Add(Me.txt寸法全幅)
        Me.GroupBox26.Controls.Add(Me.txt寸法全高さ)
        Me.GroupBox26.Controls.Add(Me.Label139)
        Me.GroupBox26.Controls.Add(Me.Label138)
        Me.GroupBox26.Controls.Add(Me.Label137)
        Me.GroupBox26.Controls.Add(Me.Label136)
        Me.GroupBox26.Controls.Add(Me.Label135)
        Me.GroupBox26.Controls.Add(Me.Label134)
        Me.GroupBox26.Controls.Add(Me.Label133)
        Me.GroupBox26.Controls.Add(Me.Label132)
        Me.GroupBox26.Controls.Add(Me.Label131)
        Me.GroupBox26.Location = New System.Drawing.Point(514, 263)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(440, 247)
        Me.GroupBox26.TabIndex = 2
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "寸法(m)"
        '
        'txt寸法前壁鉛直部高
        '
        Me.txt寸法前壁鉛直部高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法前壁鉛直部高.Location = New System.Drawing.Point(360, 160)
        Me.txt寸法前壁鉛直部高.Name = "txt寸法前壁鉛直部高"
        Me.txt寸法前壁鉛直部高.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法前壁鉛直部高.TabIndex = 31
        Me.txt寸法前壁鉛直部高.Text = "99.999"
        '
        'txt寸法前壁水平距離
        '
        Me.txt寸法前壁水平距離.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法前壁水平距離.Location = New System.Drawing.Point(360, 137)
        Me.txt寸法前壁水平距離.Name = "txt寸法前壁水平距離"
        Me.txt寸法前壁水平距離.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法前壁水平距離.TabIndex = 30
        Me.txt寸法前壁水平距離.Text = "99.999"
        '
        'txtFhkA
        '
        Me.txtFhkA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFhkA.Location = New System.Drawing.Point(360, 114)
        Me.txtFhkA.Name = "txtFhkA"
        Me.txtFhkA.Size = New System.Drawing.Size(66, 22)
        Me.txtFhkA.TabIndex = 29
        Me.txtFhkA.Text = "99.999"
        '
        'txtFhkL
        '
        Me.txtFhkL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFhkL.Location = New System.Drawing.Point(360, 91)
        Me.txtFhkL.Name = "txtFhkL"
        Me.txtFhkL.Size = New System.Drawing.Size(66, 22)
        Me.txtFhkL.TabIndex = 28
        Me.txtFhkL.Text = "99.999"
        '
        'txt寸法フーチングハンチ
        '
        Me.txt寸法フーチングハンチ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法フーチングハンチ.Location = New System.Drawing.Point(360, 68)
        Me.txt寸法フーチングハンチ.Name = "txt寸法フーチングハンチ"
        Me.txt寸法フーチングハンチ.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法フーチングハンチ.TabIndex = 27
        Me.txt寸法フーチングハンチ.Text = "99.999"
        '
        'txt寸法フーチング厚
        '
        Me.txt寸法フーチング厚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法フーチング厚.Location = New System.Drawing.Point(360, 45)
        Me.txt寸法フーチング厚.Name = "txt寸法フーチング厚"
        Me.txt寸法フーチング厚.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法フーチング厚.TabIndex = 26
        Me.txt寸法フーチング厚.Text = "99.999"
        '
        'txt寸法フーチング長
        '
        Me.txt寸法フーチング長.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法フーチング長.Location = New System.Drawing.Point(360, 22)
        Me.txt寸法フーチング長.Name = "txt寸法フーチング長"
        Me.txt寸法フーチング長.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法フーチング長.TabIndex = 25
        Me.txt寸法フーチング長.Text = "99.999"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label140.Location = New System.Drawing.Point(227, 163)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(127, 15)
        Me.Label140.TabIndex = 24
        Me.Label140.Text = "前壁鉛直部高 Ha"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label141.Location = New System.Drawing.Point(227, 140)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(127, 15)
        Me.Label141.TabIndex = 23
        Me.Label141.Text = "前壁水平距離 Lz"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label142.Location = New System.Drawing.Point(227, 117)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(127, 15)
        Me.Label142.TabIndex = 22
        Me.Label142.Text = "張出長       Ba"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label143.Location = New System.Drawing.Point(227, 94)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(127, 15)
        Me.Label143.TabIndex = 21
        Me.Label143.Text = "扶壁間長     Bb"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label144.Location = New System.Drawing.Point(227, 71)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(127, 15)
        Me.Label144.TabIndex = 20
        Me.Label144.Text = "ﾌｰﾁﾝｸﾞﾊﾝﾁ    Sa"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label145.Location = New System.Drawing.Point(227, 48)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(127, 15)
        Me.Label145.TabIndex = 19
        Me.Label145.Text = "ﾌｰﾁﾝｸﾞ厚     Ha"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label146.Location = New System.Drawing.Point(227, 25)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(127, 15)
        Me.Label146.TabIndex = 18
        Me.Label146.Text = "ﾌｰﾁﾝｸﾞ長     La"
        '
        'txt寸法扶壁背高
        '
        Me.txt寸法扶壁背高.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法扶壁背高.Location = New System.Drawing.Point(148, 206)
        Me.txt寸法扶壁背高.Name = "txt寸法扶壁背高"
        Me.txt寸法扶壁背高.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法扶壁背高.TabIndex = 17
        Me.txt寸法扶壁背高.Text = "99.999"
        '
        'txt寸法扶壁頂長
        '
        Me.txt寸法扶壁頂長.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法扶壁頂長.Location = New System.Drawing.Point(148, 183)
        Me.txt寸法扶壁頂長.Name = "txt寸法扶壁頂長"
        Me.txt寸法扶壁頂長.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法扶壁頂長.TabIndex = 16
        Me.txt寸法扶壁頂長.Text = "99.999"
        '
        'txt寸法ハンチ厚
        '
        Me.txt寸法ハンチ厚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法ハンチ厚.Location = New System.Drawing.Point(148, 160)
        Me.txt寸法ハンチ厚.Name = "txt寸法ハンチ厚"
        Me.txt寸法ハンチ厚.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法ハンチ厚.TabIndex = 15
        Me.txt寸法ハンチ厚.Text = "99.999"
        '
        'txt寸法前壁厚
        '
        Me.txt寸法前壁厚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法前壁厚.Location = New System.Drawing.Point(148, 137)
        Me.txt寸法前壁厚.Name = "txt寸法前壁厚"
        Me.txt寸法前壁厚.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法前壁厚.TabIndex = 14
        Me.txt寸法前壁厚.Text = "99.999"
        '
        'txt寸法底版奥行
        '
        Me.txt寸法底版奥行.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法底版奥行.Location = New System.Drawing.Point(148, 114)
        Me.txt寸法底版奥行.Name = "txt寸法底版奥行"
        Me.txt寸法底版奥行.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法底版奥行.TabIndex = 13
        Me.txt寸法底版奥行.Text = "99.999"
        '
        'txt寸法扶壁厚
        '
        Me.txt寸法扶壁厚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法扶壁厚.Location = New System.Drawing.Point(148, 91)
        Me.txt寸法扶壁厚.Name = "txt寸法扶壁厚"
        Me.txt寸法扶壁厚.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法扶壁厚.TabIndex = 12
        Me.txt寸法扶壁厚.Text = "99.999"
        '
        'txt寸法底版厚
        '
        Me.txt寸法底版厚.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法底版厚.Location = New System.Drawing.Point(148, 68)
        Me.txt寸法底版厚.Name = "txt寸法底版厚"
        Me.txt寸法底版厚.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法底版厚.TabIndex = 11
        Me.txt寸法底版厚.Text = "99.999"
        '
        'txt寸法全幅
        '
        Me.txt寸法全幅.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法全幅.Location = New System.Drawing.Point(148, 45)
        Me.txt寸法全幅.Name = "txt寸法全幅"
        Me.txt寸法全幅.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法全幅.TabIndex = 10
        Me.txt寸法全幅.Text = "99.999"
        '
        'txt寸法全高さ
        '
        Me.txt寸法全高さ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt寸法全高さ.Location = New System.Drawing.Point(148, 22)
        Me.txt寸法全高さ.Name = "txt寸法全高さ"
        Me.txt寸法全高さ.Size = New System.Drawing.Size(66, 22)
        Me.txt寸法全高さ.TabIndex = 9
        Me.txt寸法全高さ.Text = "99.999"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.Location = New System.Drawing.Point(15, 209)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(127, 15)
        Me.Label139.TabIndex = 8
        Me.Label139.Text = "扶壁背面高さ Hf"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label138.Location = New System.Drawing.Point(15, 186)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(127, 15)
        Me.Label138.TabIndex = 7
        Me.Label138.Text = "扶壁頂長さ   Lf"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.Location = New System.Drawing.Point(15, 163)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(127, 15)
        Me.Label137.TabIndex = 6
        Me.Label137.Text = "ハ ン チ 厚  Sh"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label136.Location = New System.Drawing.Point(15, 140)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(127, 15)
        Me.Label136.TabIndex = 5
        Me.Label136.Text = "前 壁 厚     Tz"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.Location = New System.Drawing.Point(15, 117)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(127, 15)
        Me.Label135.TabIndex = 4
        Me.Label135.Text = "奥 行 長　   Ｌ"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.Location = New System.Drawing.Point(15, 94)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(127, 15)
        Me.Label134.TabIndex = 3
        Me.Label134.Text = "扶 壁 厚　   Tf"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label133.Location = New System.Drawing.Point(15, 71)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(127, 15)
        Me.Label133.TabIndex = 2
        Me.Label133.Text = "底 版 厚　   Tt"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label132.Location = New System.Drawing.Point(15, 48)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(127, 15)
        Me.Label132.TabIndex = 1
        Me.Label132.Text = "全    幅　   Ｂ"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label131.Location = New System.Drawing.Point(15, 25)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(127, 15)
        Me.Label131.TabIndex = 0
        Me.Label131.Text = "全 高 さ　   Ｈ"
        '
        'GroupBox扶壁数
        '
        Me.GroupBox扶壁数.Controls.Add(Me.Radio扶壁数1)
        Me.GroupBox扶壁数.Controls.Add(Me.Radio扶壁数0)
        Me.GroupBox扶壁数.Location = New System.Drawing.Point(514, 171)
        Me.GroupBox扶壁数.Name = "GroupBox扶壁数"
        Me.GroupBox扶壁数.Size = New System.Drawing.Size(440, 61)
        Me.GroupBox扶壁数.TabIndex = 1
        Me.GroupBox扶壁数.TabStop = False
        Me.GroupBox扶壁数.Text = "扶壁数"
        '
        'Radio扶壁数1
        '
        Me.Radio扶壁数1.AutoSize = True
        Me.Radio扶壁数1.Location = New System.Drawing.Point(164, 25)
        Me.Radio扶壁数1.Name = "Radio扶壁数1"
        Me.Radio扶壁数1.Size = New System.Drawing.Size(50, 19)
        Me.Radio扶壁数1.TabIndex = 1
        Me.Radio扶壁数1.TabStop = True
        Me.Radio扶壁数1.Text = "２枚"
        Me.Radio扶壁数1.UseVisualStyleBackColor = True
        '
        'Radio扶壁数0
        '
        Me.Radio扶壁数0.AutoSize = True
        Me.Radio扶壁数0.Location = New System.Drawing.Point(18, 25)
        Me.Radio扶壁数0.Name = "Radio扶壁数0"
        Me.Radio扶壁数0.Size = New System.Drawing.Size(50, 19)
        Me.Radio扶壁数0.TabIndex = 0
        Me.Radio扶壁数0.TabStop = True
        Me.Radio扶壁数0.Text = "１枚"
        Me.Radio扶壁数0.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Radio形状種類3)
        Me.GroupBox13.Controls.Add(Me.Radio形状種類2)
        Me.GroupBox13.Controls.Add(Me.Radio形状種類1)
        Me.GroupBox13.Controls.Add(Me.Radio形状種類0)
        Me.GroupBox13.Location = New System.Drawing.Point(514, 17)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(440, 128)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "形状の種類"
        '
        'Radio形状種類3
        '
        Me.Radio形状種類3.AutoSize = True
        Me.Radio形状種類3.Location = New System.Drawing.Point(18, 96)
        Me.Radio形状種類3.Name = "Radio形状種類3"
        Me.Radio形状種類3.Size = New System.Drawing.Size(163, 19)
        Me.Radio形状種類3.TabIndex = 3
        Me.Radio形状種類3.TabStop = True
        Me.Radio形状種類3.Text = "前壁垂直･ﾌｰﾁﾝｸﾞなし"
        Me.Radio形状種類3.UseVisualStyleBackColor = True
        '
        'Radio形状種類2
        '
        Me.Radio形状種類2.AutoSize = True
        Me.Radio形状種類2.Location = New System.Drawing.Point(18, 73)
        Me.Radio形状種類2.Name = "Radio形状種類2"
        Me.Radio形状種類2.Size = New System.Drawing.Size(85, 19)
        Me.Radio形状種類2.TabIndex = 2
        Me.Radio形状種類2.TabStop = True
        Me.Radio形状種類2.Text = "前壁傾斜"
        Me.Radio形状種類2.UseVisualStyleBackColor = True
        '
        'Radio形状種類1
        '
        Me.Radio形状種類1.AutoSize = True
        Me.Radio形状種類1.Location = New System.Drawing.Point(18, 48)
        Me.Radio形状種類1.Name = "Radio形状種類1"
        Me.Radio形状種類1.Size = New System.Drawing.Size(170, 19)
        Me.Radio形状種類1.TabIndex = 1
        Me.Radio形状種類1.TabStop = True
        Me.Radio形状種類1.Text = "前壁垂直・ﾌｰﾁﾝｸﾞ水平"
        Me.Radio形状種類1.UseVisualStyleBackColor = True
        '
        'Radio形状種類0
        '
        Me.Radio形状種類0.AutoSize = True
        Me.Radio形状種類0.Location = New System.Drawing.Point(18, 25)
        Me.Radio形状種類0.Name = "Radio形状種類0"
        Me.Radio形状種類0.Size = New System.Drawing.Size(169, 19)
        Me.Radio形状種類0.TabIndex = 0
        Me.Radio形状種類0.TabStop = True
        Me.Radio形状種類0.Text = "前壁垂直･ﾌｰﾁﾝｸﾞ台形"
        Me.Radio形状種類0.UseVisualStyleBackColor = True
        '
        'TabControl荷重
        '
        Me.TabControl荷重.Controls.Add(Me.TabPage土圧)
        Me.TabControl荷重.Controls.Add(Me.TabPage残留水圧)
        Me.TabControl荷重.Controls.Add(Me.TabPage引き波波圧)
        Me.TabControl荷重.Controls.Add(Me.TabPage地盤反力)
        Me.TabControl荷重.Controls.Add(Me.TabPage負の揚圧力)
        Me.TabControl荷重.Controls.Add(Me.TabPage動水圧)
        Me.TabControl荷重.Controls.Add(Me.TabPage前壁摩擦力他)
        Me.TabControl荷重.Location = New System.Drawing.Point(1637, 126)
        Me.TabControl荷重.Name = "TabControl荷重"
        Me.TabControl荷重.SelectedIndex = 0
        Me.TabControl荷重.Size = New System.Drawing.Size(279, 59)
        Me.TabControl荷重.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl荷重.TabIndex = 2
        '
        'TabPage土圧
        '
        Me.TabPage土圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage土圧.Controls.Add(Me.GroupBox土圧地震時)
        Me.TabPage土圧.Controls.Add(Me.PicDoatu)
        Me.TabPage土圧.Controls.Add(Me.GroupBox土圧常時)
        Me.TabPage土圧.Controls.Add(Me.GroupBox土圧引き波時)
        Me.TabPage土圧.Location = New System.Drawing.Point(4, 25)
        Me.TabPage土圧.Name = "TabPage土圧"
        Me.TabPage土圧.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage土圧.Size = New System.Drawing.Size(271, 30)
        Me.TabPage土圧.TabIndex = 0
        Me.TabPage土圧.Text = "土圧"
        '
        'GroupBox土圧地震時
        '
        Me.GroupBox土圧地震時.Controls.Add(Me.Label173)
        Me.GroupBox土圧地震時.Controls.Add(Me.Label174)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1L5)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1固定行2)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1固定行1)
        Me.GroupBox土圧地震時.Controls.Add(Me.Label181)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1L8)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1L7)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1L6)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1L4)
        Me.GroupBox土圧地震時.Controls.Add(Me.PanelD1L3)
        Me.GroupBox土圧地震時.Controls.Add(Me.Panel9)
        Me.GroupBox土圧地震時.Controls.Add(Me.Panel10)
        Me.GroupBox土圧地震時.Controls.Add(Me.Panel13)
        Me.GroupBox土圧地震時.Controls.Add(Me.ComboKajuN1)
        Me.GroupBox土圧地震時.Controls.Add(Me.AeC_GRID土圧1)
        Me.GroupBox土圧地震時.Location = New System.Drawing.Point(305, 406)
        Me.GroupBox土圧地震時.Name = "GroupBox土圧地震時"
        Me.GroupBox土圧地震時.Size = New System.Drawing.Size(244, 368)
        Me.GroupBox土圧地震時.TabIndex = 4
        Me.GroupBox土圧地震時.TabStop = False
        Me.GroupBox土圧地震時.Text = "地震時"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.ForeColor = System.Drawing.Color.Blue
        Me.Label173.Location = New System.Drawing.Point(31, 303)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(92, 15)
        Me.Label173.TabIndex = 19
        Me.Label173.Text = "無効となります"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.ForeColor = System.Drawing.Color.Blue
        Me.Label174.Location = New System.Drawing.Point(16, 284)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(209, 15)
        Me.Label174.TabIndex = 18
        Me.Label174.Text = "※②’③’④’の標高(m)の入力は"
        '
        'PanelD1L5
        '
        Me.PanelD1L5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1L5.Controls.Add(Me.Label175)
        Me.PanelD1L5.Location = New System.Drawing.Point(11, 177)
        Me.PanelD1L5.Name = "PanelD1L5"
        Me.PanelD1L5.Size = New System.Drawing.Size(32, 26)
        Me.PanelD1L5.TabIndex = 7
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(4, 4)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(30, 15)
        Me.Label175.TabIndex = 15
        Me.Label175.Text = "③’"
        '
        'PanelD1固定行2
        '
        Me.PanelD1固定行2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1固定行2.Controls.Add(Me.Label176)
        Me.PanelD1固定行2.Location = New System.Drawing.Point(137, 52)
        Me.PanelD1固定行2.Name = "PanelD1固定行2"
        Me.PanelD1固定行2.Size = New System.Drawing.Size(96, 26)
        Me.PanelD1固定行2.TabIndex = 16
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(4, 4)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(91, 15)
        Me.Label176.TabIndex = 5
        Me.Label176.Text = "強度(kN/m2)"
        '
        'PanelD1固定行1
        '
        Me.PanelD1固定行1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1固定行1.Controls.Add(Me.Label177)
        Me.PanelD1固定行1.Location = New System.Drawing.Point(42, 52)
        Me.PanelD1固定行1.Name = "PanelD1固定行1"
        Me.PanelD1固定行1.Size = New System.Drawing.Size(96, 26)
        Me.PanelD1固定行1.TabIndex = 15
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(4, 4)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(58, 15)
        Me.Label177.TabIndex = 5
        Me.Label177.Text = "標高(m)"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(20, 24)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(93, 15)
        Me.Label181.TabIndex = 14
        Me.Label181.Text = "荷重数(2～5)"
        '
        'PanelD1L8
        '
        Me.PanelD1L8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1L8.Controls.Add(Me.Label182)
        Me.PanelD1L8.Location = New System.Drawing.Point(11, 252)
        Me.PanelD1L8.Name = "PanelD1L8"
        Me.PanelD1L8.Size = New System.Drawing.Size(32, 26)
        Me.PanelD1L8.TabIndex = 13
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(4, 4)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(22, 15)
        Me.Label182.TabIndex = 15
        Me.Label182.Text = "⑤"
        '
        'PanelD1L7
        '
        Me.PanelD1L7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1L7.Controls.Add(Me.Label183)
        Me.PanelD1L7.Location = New System.Drawing.Point(11, 227)
        Me.PanelD1L7.Name = "PanelD1L7"
        Me.PanelD1L7.Size = New System.Drawing.Size(32, 26)
        Me.PanelD1L7.TabIndex = 12
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(4, 4)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(30, 15)
        Me.Label183.TabIndex = 15
        Me.Label183.Text = "④’"
        '
        'PanelD1L6
        '
        Me.PanelD1L6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1L6.Controls.Add(Me.Label184)
        Me.PanelD1L6.Location = New System.Drawing.Point(11, 202)
        Me.PanelD1L6.Name = "PanelD1L6"
        Me.PanelD1L6.Size = New System.Drawing.Size(32, 26)
        Me.PanelD1L6.TabIndex = 11
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(4, 4)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(22, 15)
        Me.Label184.TabIndex = 15
        Me.Label184.Text = "④"
        '
        'PanelD1L4
        '
        Me.PanelD1L4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1L4.Controls.Add(Me.Label185)
        Me.PanelD1L4.Location = New System.Drawing.Point(11, 152)
        Me.PanelD1L4.Name = "PanelD1L4"
        Me.PanelD1L4.Size = New System.Drawing.Size(32, 26)
        Me.PanelD1L4.TabIndex = 9
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(4, 4)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(22, 15)
        Me.Label185.TabIndex = 15
        Me.Label185.Text = "③"
        '
        'PanelD1L3
        '
        Me.PanelD1L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD1L3.Controls.Add(Me.Label186)
        Me.PanelD1L3.Location = New System.Drawing.Point(11, 127)
        Me.PanelD1L3.Name = "PanelD1L3"
        Me.PanelD1L3.Size = New System.Drawing.Size(32, 26)
        Me.PanelD1L3.TabIndex = 8
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(4, 4)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(30, 15)
        Me.Label186.TabIndex = 15
        Me.Label186.Text = "②’"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label187)
        Me.Panel9.Location = New System.Drawing.Point(11, 102)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(32, 26)
        Me.Panel9.TabIndex = 7
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(4, 4)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(22, 15)
        Me.Label187.TabIndex = 14
        Me.Label187.Text = "②"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label188)
        Me.Panel10.Location = New System.Drawing.Point(11, 77)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(32, 26)
        Me.Panel10.TabIndex = 6
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(4, 4)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(22, 15)
        Me.Label188.TabIndex = 13
        Me.Label188.Text = "①"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label189)
        Me.Panel13.Location = New System.Drawing.Point(11, 52)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(32, 26)
        Me.Panel13.TabIndex = 4
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(4, 4)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(25, 15)
        Me.Label189.TabIndex = 5
        Me.Label189.Text = "No"
        '
        'ComboKajuN1
        '
        Me.ComboKajuN1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboKajuN1.FormattingEnabled = True
        Me.ComboKajuN1.Items.AddRange(New Object() {"2", "3", "4", "5"})
        Me.ComboKajuN1.Location = New System.Drawing.Point(119, 21)
        Me.ComboKajuN1.Name = "ComboKajuN1"
        Me.ComboKajuN1.Size = New System.Drawing.Size(83, 23)
        Me.ComboKajuN1.TabIndex = 0
        Me.ComboKajuN1.Tag = "1"
        '
        'PicDoatu
        '
        Me.PicDoatu.BackColor = System.Drawing.Color.Black
        Me.PicDoatu.Location = New System.Drawing.Point(15, 15)
        Me.PicDoatu.Name = "PicDoatu"
        Me.PicDoatu.Size = New System.Drawing.Size(274, 334)
        Me.PicDoatu.TabIndex = 3
        Me.PicDoatu.TabStop = False
        '
        'GroupBox土圧常時
        '
        Me.GroupBox土圧常時.Controls.Add(Me.Label172)
        Me.GroupBox土圧常時.Controls.Add(Me.Label169)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L5)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0固定行2)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0固定行1)
        Me.GroupBox土圧常時.Controls.Add(Me.Label166)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L8)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L7)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L6)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L4)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L3)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L2)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L1)
        Me.GroupBox土圧常時.Controls.Add(Me.PanelD0L0)
        Me.GroupBox土圧常時.Controls.Add(Me.ComboKajuN0)
        Me.GroupBox土圧常時.Controls.Add(Me.AeC_GRID土圧0)
        Me.GroupBox土圧常時.Location = New System.Drawing.Point(305, 14)
        Me.GroupBox土圧常時.Name = "GroupBox土圧常時"
        Me.GroupBox土圧常時.Size = New System.Drawing.Size(244, 368)
        Me.GroupBox土圧常時.TabIndex = 2
        Me.GroupBox土圧常時.TabStop = False
        Me.GroupBox土圧常時.Tag = ""
        Me.GroupBox土圧常時.Text = "常時"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.ForeColor = System.Drawing.Color.Blue
        Me.Label172.Location = New System.Drawing.Point(31, 303)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(92, 15)
        Me.Label172.TabIndex = 19
        Me.Label172.Text = "無効となります"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.ForeColor = System.Drawing.Color.Blue
        Me.Label169.Location = New System.Drawing.Point(16, 284)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(209, 15)
        Me.Label169.TabIndex = 18
        Me.Label169.Text = "※②’③’④’の標高(m)の入力は"
        '
        'PanelD0L5
        '
        Me.PanelD0L5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L5.Controls.Add(Me.Label162)
        Me.PanelD0L5.Location = New System.Drawing.Point(11, 177)
        Me.PanelD0L5.Name = "PanelD0L5"
        Me.PanelD0L5.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L5.TabIndex = 7
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(4, 4)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(30, 15)
        Me.Label162.TabIndex = 15
        Me.Label162.Text = "③’"
        '
        'PanelD0固定行2
        '
        Me.PanelD0固定行2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0固定行2.Controls.Add(Me.Label168)
        Me.PanelD0固定行2.Location = New System.Drawing.Point(137, 52)
        Me.PanelD0固定行2.Name = "PanelD0固定行2"
        Me.PanelD0固定行2.Size = New System.Drawing.Size(96, 26)
        Me.PanelD0固定行2.TabIndex = 16
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(4, 4)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(91, 15)
        Me.Label168.TabIndex = 5
        Me.Label168.Text = "強度(kN/m2)"
        '
        'PanelD0固定行1
        '
        Me.PanelD0固定行1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0固定行1.Controls.Add(Me.Label167)
        Me.PanelD0固定行1.Location = New System.Drawing.Point(42, 52)
        Me.PanelD0固定行1.Name = "PanelD0固定行1"
        Me.PanelD0固定行1.Size = New System.Drawing.Size(96, 26)
        Me.PanelD0固定行1.TabIndex = 15
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(4, 4)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(58, 15)
        Me.Label167.TabIndex = 5
        Me.Label167.Text = "標高(m)"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(20, 24)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(93, 15)
        Me.Label166.TabIndex = 14
        Me.Label166.Text = "荷重数(2～5)"
        '
        'PanelD0L8
        '
        Me.PanelD0L8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L8.Controls.Add(Me.Label165)
        Me.PanelD0L8.Location = New System.Drawing.Point(11, 252)
        Me.PanelD0L8.Name = "PanelD0L8"
        Me.PanelD0L8.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L8.TabIndex = 13
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(4, 4)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(22, 15)
        Me.Label165.TabIndex = 15
        Me.Label165.Text = "⑤"
        '
        'PanelD0L7
        '
        Me.PanelD0L7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L7.Controls.Add(Me.Label164)
        Me.PanelD0L7.Location = New System.Drawing.Point(11, 227)
        Me.PanelD0L7.Name = "PanelD0L7"
        Me.PanelD0L7.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L7.TabIndex = 12
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(4, 4)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(30, 15)
        Me.Label164.TabIndex = 15
        Me.Label164.Text = "④’"
        '
        'PanelD0L6
        '
        Me.PanelD0L6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L6.Controls.Add(Me.Label163)
        Me.PanelD0L6.Location = New System.Drawing.Point(11, 202)
        Me.PanelD0L6.Name = "PanelD0L6"
        Me.PanelD0L6.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L6.TabIndex = 11
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(4, 4)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(22, 15)
        Me.Label163.TabIndex = 15
        Me.Label163.Text = "④"
        '
        'PanelD0L4
        '
        Me.PanelD0L4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L4.Controls.Add(Me.Label161)
        Me.PanelD0L4.Location = New System.Drawing.Point(11, 152)
        Me.PanelD0L4.Name = "PanelD0L4"
        Me.PanelD0L4.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L4.TabIndex = 9
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(4, 4)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(22, 15)
        Me.Label161.TabIndex = 15
        Me.Label161.Text = "③"
        '
        'PanelD0L3
        '
        Me.PanelD0L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L3.Controls.Add(Me.Label160)
        Me.PanelD0L3.Location = New System.Drawing.Point(11, 127)
        Me.PanelD0L3.Name = "PanelD0L3"
        Me.PanelD0L3.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L3.TabIndex = 8
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(4, 4)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(30, 15)
        Me.Label160.TabIndex = 15
        Me.Label160.Text = "②’"
        '
        'PanelD0L2
        '
        Me.PanelD0L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L2.Controls.Add(Me.Label159)
        Me.PanelD0L2.Location = New System.Drawing.Point(11, 102)
        Me.PanelD0L2.Name = "PanelD0L2"
        Me.PanelD0L2.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L2.TabIndex = 7
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(4, 4)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(22, 15)
        Me.Label159.TabIndex = 14
        Me.Label159.Text = "②"
        '
        'PanelD0L1
        '
        Me.PanelD0L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L1.Controls.Add(Me.Label158)
        Me.PanelD0L1.Location = New System.Drawing.Point(11, 77)
        Me.PanelD0L1.Name = "PanelD0L1"
        Me.PanelD0L1.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L1.TabIndex = 6
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(4, 4)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(22, 15)
        Me.Label158.TabIndex = 13
        Me.Label158.Text = "①"
        '
        'PanelD0L0
        '
        Me.PanelD0L0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD0L0.Controls.Add(Me.Label154)
        Me.PanelD0L0.Location = New System.Drawing.Point(11, 52)
        Me.PanelD0L0.Name = "PanelD0L0"
        Me.PanelD0L0.Size = New System.Drawing.Size(32, 26)
        Me.PanelD0L0.TabIndex = 4
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(4, 4)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(25, 15)
        Me.Label154.TabIndex = 5
        Me.Label154.Text = "No"
        '
        'ComboKajuN0
        '
        Me.ComboKajuN0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboKajuN0.FormattingEnabled = True
        Me.ComboKajuN0.Items.AddRange(New Object() {"2", "3", "4", "5"})
        Me.ComboKajuN0.Location = New System.Drawing.Point(119, 21)
        Me.ComboKajuN0.Name = "ComboKajuN0"
        Me.ComboKajuN0.Size = New System.Drawing.Size(83, 23)
        Me.ComboKajuN0.TabIndex = 0
        Me.ComboKajuN0.Tag = "0"
        '
        'GroupBox土圧引き波時
        '
        Me.GroupBox土圧引き波時.Controls.Add(Me.Label192)
        Me.GroupBox土圧引き波時.Controls.Add(Me.Label193)
        Me.GroupBox土圧引き波時.Controls.Add(Me.PanelD2L5)
        Me.GroupBox土圧引き波時.Controls.Add(Me.Panel15)
        Me.GroupBox土圧引き波時.Controls.Add(Me.Panel16)
        Me.GroupBox土圧引き波時.Controls.Add(Me.Label197)
        Me.GroupBox土圧引き波時.Controls.Add(Me.PanelD2L8)
        Me.GroupBox土圧引き波時.Controls.Add(Me.PanelD2L7)
        Me.GroupBox土圧引き波時.Controls.Add(Me.PanelD2L6)
        Me.GroupBox土圧引き波時.Controls.Add(Me.PanelD2L4)
        Me.GroupBox土圧引き波時.Controls.Add(Me.PanelD2L3)
        Me.GroupBox土圧引き波時.Controls.Add(Me.Panel22)
        Me.GroupBox土圧引き波時.Controls.Add(Me.Panel23)
        Me.GroupBox土圧引き波時.Controls.Add(Me.Panel24)
        Me.GroupBox土圧引き波時.Controls.Add(Me.ComboKajuN2)
        Me.GroupBox土圧引き波時.Controls.Add(Me.AeC_GRID土圧2)
        Me.GroupBox土圧引き波時.Location = New System.Drawing.Point(570, 303)
        Me.GroupBox土圧引き波時.Name = "GroupBox土圧引き波時"
        Me.GroupBox土圧引き波時.Size = New System.Drawing.Size(244, 368)
        Me.GroupBox土圧引き波時.TabIndex = 5
        Me.GroupBox土圧引き波時.TabStop = False
        Me.GroupBox土圧引き波時.Tag = "2"
        Me.GroupBox土圧引き波時.Text = "引き波時"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.ForeColor = System.Drawing.Color.Blue
        Me.Label192.Location = New System.Drawing.Point(31, 303)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(92, 15)
        Me.Label192.TabIndex = 19
        Me.Label192.Text = "無効となります"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.ForeColor = System.Drawing.Color.Blue
        Me.Label193.Location = New System.Drawing.Point(16, 284)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(209, 15)
        Me.Label193.TabIndex = 18
        Me.Label193.Text = "※②’③’④’の標高(m)の入力は"
        '
        'PanelD2L5
        '
        Me.PanelD2L5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD2L5.Controls.Add(Me.Label194)
        Me.PanelD2L5.Location = New System.Drawing.Point(11, 177)
        Me.PanelD2L5.Name = "PanelD2L5"
        Me.PanelD2L5.Size = New System.Drawing.Size(32, 26)
        Me.PanelD2L5.TabIndex = 7
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(4, 4)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(30, 15)
        Me.Label194.TabIndex = 15
        Me.Label194.Text = "③’"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label195)
        Me.Panel15.Location = New System.Drawing.Point(137, 52)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(96, 26)
        Me.Panel15.TabIndex = 16
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(4, 4)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(91, 15)
        Me.Label195.TabIndex = 5
        Me.Label195.Text = "強度(kN/m2)"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label196)
        Me.Panel16.Location = New System.Drawing.Point(42, 52)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(96, 26)
        Me.Panel16.TabIndex = 15
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(4, 4)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(58, 15)
        Me.Label196.TabIndex = 5
        Me.Label196.Text = "標高(m)"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(20, 24)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(93, 15)
        Me.Label197.TabIndex = 14
        Me.Label197.Text = "荷重数(2～5)"
        '
        'PanelD2L8
        '
        Me.PanelD2L8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD2L8.Controls.Add(Me.Label198)
        Me.PanelD2L8.Location = New System.Drawing.Point(11, 252)
        Me.PanelD2L8.Name = "PanelD2L8"
        Me.PanelD2L8.Size = New System.Drawing.Size(32, 26)
        Me.PanelD2L8.TabIndex = 13
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(4, 4)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(22, 15)
        Me.Label198.TabIndex = 15
        Me.Label198.Text = "⑤"
        '
        'PanelD2L7
        '
        Me.PanelD2L7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD2L7.Controls.Add(Me.Label199)
        Me.PanelD2L7.Location = New System.Drawing.Point(11, 227)
        Me.PanelD2L7.Name = "PanelD2L7"
        Me.PanelD2L7.Size = New System.Drawing.Size(32, 26)
        Me.PanelD2L7.TabIndex = 12
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(4, 4)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(30, 15)
        Me.Label199.TabIndex = 15
        Me.Label199.Text = "④’"
        '
        'PanelD2L6
        '
        Me.PanelD2L6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD2L6.Controls.Add(Me.Label200)
        Me.PanelD2L6.Location = New System.Drawing.Point(11, 202)
        Me.PanelD2L6.Name = "PanelD2L6"
        Me.PanelD2L6.Size = New System.Drawing.Size(32, 26)
        Me.PanelD2L6.TabIndex = 11
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(4, 4)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(22, 15)
        Me.Label200.TabIndex = 15
        Me.Label200.Text = "④"
        '
        'PanelD2L4
        '
        Me.PanelD2L4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD2L4.Controls.Add(Me.Label201)
        Me.PanelD2L4.Location = New System.Drawing.Point(11, 152)
        Me.PanelD2L4.Name = "PanelD2L4"
        Me.PanelD2L4.Size = New System.Drawing.Size(32, 26)
        Me.PanelD2L4.TabIndex = 9
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(4, 4)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(22, 15)
        Me.Label201.TabIndex = 15
        Me.Label201.Text = "③"
        '
        'PanelD2L3
        '
        Me.PanelD2L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelD2L3.Controls.Add(Me.Label202)
        Me.PanelD2L3.Location = New System.Drawing.Point(11, 127)
        Me.PanelD2L3.Name = "PanelD2L3"
        Me.PanelD2L3.Size = New System.Drawing.Size(32, 26)
        Me.PanelD2L3.TabIndex = 8
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(4, 4)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(30, 15)
        Me.Label202.TabIndex = 15
        Me.Label202.Text = "②’"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label203)
        Me.Panel22.Location = New System.Drawing.Point(11, 102)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(32, 26)
        Me.Panel22.TabIndex = 7
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(4, 4)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(22, 15)
        Me.Label203.TabIndex = 14
        Me.Label203.Text = "②"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label204)
        Me.Panel23.Location = New System.Drawing.Point(11, 77)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(32, 26)
        Me.Panel23.TabIndex = 6
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(4, 4)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(22, 15)
        Me.Label204.TabIndex = 13
        Me.Label204.Text = "①"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label205)
        Me.Panel24.Location = New System.Drawing.Point(11, 52)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(32, 26)
        Me.Panel24.TabIndex = 4
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(4, 4)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(25, 15)
        Me.Label205.TabIndex = 5
        Me.Label205.Text = "No"
        '
        'ComboKajuN2
        '
        Me.ComboKajuN2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboKajuN2.FormattingEnabled = True
        Me.ComboKajuN2.Items.AddRange(New Object() {"2", "3", "4", "5"})
        Me.ComboKajuN2.Location = New System.Drawing.Point(119, 21)
        Me.ComboKajuN2.Name = "ComboKajuN2"
        Me.ComboKajuN2.Size = New System.Drawing.Size(83, 23)
        Me.ComboKajuN2.TabIndex = 0
        Me.ComboKajuN2.Tag = "2"
        '
        'TabPage残留水圧
        '
        Me.TabPage残留水圧.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage残留水圧.Controls.Add(Me.GroupBox残留水圧引き波時)
        Me.TabPage残留水圧.Controls.Add(Me.GroupBox残留水圧地震時)
        Me.TabPage残留水圧.Controls.Add(Me.GroupBox残留水圧常時)
        Me.TabPage残留水圧.Controls.Add(Me.Pic残留水圧)
        Me.TabPage残留水圧.Location = New System.Drawing.Point(4, 22)
        Me.TabPage残留水圧.Name = "TabPage残留水圧"
        Me.TabPage残留水圧.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage残留水圧.Size = New System.Drawing.Size(271, 33)
        Me.TabPage残留水圧.TabIndex = 1
        Me.TabPage残留水圧.Text = "残留水圧"
        '
        'GroupBox残留水圧引き波時
        '
        Me.GroupBox残留水圧引き波時.Controls.Add(Me.Panel40)
        Me.GroupBox残留水圧引き波時.Controls.Add(Me.Panel41)
        Me.GroupBox残留水圧引き波時.Controls.Add(Me.Panel42)
        Me.GroupBox残留水圧引き波時.Controls.Add(Me.Panel43)
        Me.GroupBox残留水圧引き波時.Controls.Add(Me.Panel44)
        Me.GroupBox残留水圧引き波時.Controls.Add(Me.AeC_GRID残留水圧2)
        Me.GroupBox残留水圧引き波時.Location = New System.Drawing.Point(305, 143)
        Me.GroupBox残留水圧引き波時.Name = "GroupBox残留水圧引き波時"
        Me.GroupBox残留水圧引き波時.Size = New System.Drawing.Size(246, 123)
        Me.GroupBox残留水圧引き波時.TabIndex = 7
        Me.GroupBox残留水圧引き波時.TabStop = False
        Me.GroupBox残留水圧引き波時.Text = "引き波時"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label241)
        Me.Panel40.Location = New System.Drawing.Point(11, 74)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(32, 26)
        Me.Panel40.TabIndex = 7
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(4, 4)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(22, 15)
        Me.Label241.TabIndex = 14
        Me.Label241.Text = "②"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label242)
        Me.Panel41.Location = New System.Drawing.Point(137, 24)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(96, 26)
        Me.Panel41.TabIndex = 16
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(4, 4)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(91, 15)
        Me.Label242.TabIndex = 5
        Me.Label242.Text = "強度(kN/m2)"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label243)
        Me.Panel42.Location = New System.Drawing.Point(42, 24)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(96, 26)
        Me.Panel42.TabIndex = 15
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(4, 4)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(58, 15)
        Me.Label243.TabIndex = 5
        Me.Label243.Text = "標高(m)"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label244)
        Me.Panel43.Location = New System.Drawing.Point(11, 49)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(32, 26)
        Me.Panel43.TabIndex = 6
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(4, 4)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(22, 15)
        Me.Label244.TabIndex = 13
        Me.Label244.Text = "①"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label245)
        Me.Panel44.Location = New System.Drawing.Point(11, 24)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(32, 26)
        Me.Panel44.TabIndex = 4
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(4, 4)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(25, 15)
        Me.Label245.TabIndex = 5
        Me.Label245.Text = "No"
        '
        'GroupBox残留水圧地震時
        '
        Me.GroupBox残留水圧地震時.Controls.Add(Me.Panel1)
        Me.GroupBox残留水圧地震時.Controls.Add(Me.Panel2)
        Me.GroupBox残留水圧地震時.Controls.Add(Me.Panel3)
        Me.GroupBox残留水圧地震時.Controls.Add(Me.Panel4)
        Me.GroupBox残留水圧地震時.Controls.Add(Me.Panel5)
        Me.GroupBox残留水圧地震時.Controls.Add(Me.AeC_GRID残留水圧1)

    End Sub

End Class
