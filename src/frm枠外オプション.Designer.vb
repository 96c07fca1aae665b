<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm枠外オプション
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm枠外オプション))
        Me.txtGfPu2 = New System.Windows.Forms.TextBox()
        Me.txtGfPu1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGfPu3 = New System.Windows.Forms.TextBox()
        Me.txtGfPu0 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt荷重揚圧力距離G = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt荷重揚圧力強度G = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chk負の揚圧考慮G = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.chk扶壁二枚単純ばりSw = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtGfPu2
        '
        Me.txtGfPu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfPu2.Location = New System.Drawing.Point(644, 47)
        Me.txtGfPu2.Name = "txtGfPu2"
        Me.txtGfPu2.Size = New System.Drawing.Size(83, 22)
        Me.txtGfPu2.TabIndex = 6
        Me.txtGfPu2.Text = "1.00"
        Me.txtGfPu2.Visible = False
        '
        'txtGfPu1
        '
        Me.txtGfPu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfPu1.Location = New System.Drawing.Point(557, 47)
        Me.txtGfPu1.Name = "txtGfPu1"
        Me.txtGfPu1.Size = New System.Drawing.Size(83, 22)
        Me.txtGfPu1.TabIndex = 5
        Me.txtGfPu1.Text = "1.00"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(558, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "使用性"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(380, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "断面常時"
        '
        'txtGfPu3
        '
        Me.txtGfPu3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfPu3.Location = New System.Drawing.Point(470, 47)
        Me.txtGfPu3.Name = "txtGfPu3"
        Me.txtGfPu3.Size = New System.Drawing.Size(83, 22)
        Me.txtGfPu3.TabIndex = 4
        Me.txtGfPu3.Text = "1.00"
        '
        'txtGfPu0
        '
        Me.txtGfPu0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGfPu0.Location = New System.Drawing.Point(383, 47)
        Me.txtGfPu0.Name = "txtGfPu0"
        Me.txtGfPu0.Size = New System.Drawing.Size(83, 22)
        Me.txtGfPu0.TabIndex = 3
        Me.txtGfPu0.Text = "1.00"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(296, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "荷重係数"
        '
        'txt荷重揚圧力距離G
        '
        Me.txt荷重揚圧力距離G.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重揚圧力距離G.Location = New System.Drawing.Point(164, 72)
        Me.txt荷重揚圧力距離G.Name = "txt荷重揚圧力距離G"
        Me.txt荷重揚圧力距離G.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重揚圧力距離G.TabIndex = 2
        Me.txt荷重揚圧力距離G.Text = "0.000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "フーチングからの距離(m)"
        '
        'txt荷重揚圧力強度G
        '
        Me.txt荷重揚圧力強度G.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt荷重揚圧力強度G.Location = New System.Drawing.Point(164, 47)
        Me.txt荷重揚圧力強度G.Name = "txt荷重揚圧力強度G"
        Me.txt荷重揚圧力強度G.Size = New System.Drawing.Size(83, 22)
        Me.txt荷重揚圧力強度G.TabIndex = 1
        Me.txt荷重揚圧力強度G.Text = "0.000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "揚圧力強度(kN/m2)"
        '
        'chk負の揚圧考慮G
        '
        Me.chk負の揚圧考慮G.AutoSize = True
        Me.chk負の揚圧考慮G.Location = New System.Drawing.Point(15, 25)
        Me.chk負の揚圧考慮G.Name = "chk負の揚圧考慮G"
        Me.chk負の揚圧考慮G.Size = New System.Drawing.Size(106, 16)
        Me.chk負の揚圧考慮G.TabIndex = 0
        Me.chk負の揚圧考慮G.Text = "負の揚圧力考慮"
        Me.chk負の揚圧考慮G.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label190)
        Me.GroupBox1.Controls.Add(Me.txtGfPu2)
        Me.GroupBox1.Controls.Add(Me.txtGfPu1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtGfPu3)
        Me.GroupBox1.Controls.Add(Me.txtGfPu0)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt荷重揚圧力距離G)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt荷重揚圧力強度G)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.chk負の揚圧考慮G)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 51)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(743, 119)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "負の揚圧力(限界状態設計法)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(13, 98)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(118, 12)
        Me.Label39.TabIndex = 39
        Me.Label39.Text = "※H30年基準を採用時"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(478, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 12)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "W↓"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(391, 29)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(26, 12)
        Me.Label190.TabIndex = 93
        Me.Label190.Text = "W↑"
        '
        'chk扶壁二枚単純ばりSw
        '
        Me.chk扶壁二枚単純ばりSw.AutoSize = True
        Me.chk扶壁二枚単純ばりSw.Location = New System.Drawing.Point(19, 24)
        Me.chk扶壁二枚単純ばりSw.Name = "chk扶壁二枚単純ばりSw"
        Me.chk扶壁二枚単純ばりSw.Size = New System.Drawing.Size(314, 16)
        Me.chk扶壁二枚単純ばりSw.TabIndex = 0
        Me.chk扶壁二枚単純ばりSw.Text = "扶壁二枚時、前壁／底版のモーメント計算に固定ばりを使用"
        Me.chk扶壁二枚単純ばりSw.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.chk扶壁二枚単純ばりSw)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(771, 186)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "枠外オプション"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.Location = New System.Drawing.Point(675, 205)
        Me.ButtonCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(104, 30)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(553, 205)
        Me.ButtonOK.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(104, 30)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'frm枠外オプション
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 248)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm枠外オプション"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "枠外オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtGfPu2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfPu1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtGfPu3 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfPu0 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt荷重揚圧力距離G As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt荷重揚圧力強度G As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chk負の揚圧考慮G As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk扶壁二枚単純ばりSw As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
End Class
