<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExpiry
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblMsg4 = New System.Windows.Forms.Label()
        Me.LblMsg3 = New System.Windows.Forms.Label()
        Me.LblDays = New System.Windows.Forms.Label()
        Me.ChkView = New System.Windows.Forms.CheckBox()
        Me.LblLMdate = New System.Windows.Forms.Label()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.LblMsg2 = New System.Windows.Forms.Label()
        Me.LblProduct = New System.Windows.Forms.Label()
        Me.Lblwk1 = New System.Windows.Forms.Label()
        Me.Lblwk2 = New System.Windows.Forms.Label()
        Me.Lblwk3 = New System.Windows.Forms.Label()
        Me.LblMsg6 = New System.Windows.Forms.Label()
        Me.LblMsg5 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(271, 189)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 41)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'LblMsg4
        '
        Me.LblMsg4.AutoSize = True
        Me.LblMsg4.Location = New System.Drawing.Point(69, 80)
        Me.LblMsg4.Name = "LblMsg4"
        Me.LblMsg4.Size = New System.Drawing.Size(49, 12)
        Me.LblMsg4.TabIndex = 2
        Me.LblMsg4.Text = "残り日数"
        Me.LblMsg4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg3
        '
        Me.LblMsg3.AutoSize = True
        Me.LblMsg3.Location = New System.Drawing.Point(69, 64)
        Me.LblMsg3.Name = "LblMsg3"
        Me.LblMsg3.Size = New System.Drawing.Size(62, 12)
        Me.LblMsg3.TabIndex = 4
        Me.LblMsg3.Text = "ご使用期限"
        Me.LblMsg3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDays
        '
        Me.LblDays.AutoSize = True
        Me.LblDays.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDays.ForeColor = System.Drawing.Color.Black
        Me.LblDays.Location = New System.Drawing.Point(152, 79)
        Me.LblDays.Name = "LblDays"
        Me.LblDays.Size = New System.Drawing.Size(49, 13)
        Me.LblDays.TabIndex = 5
        Me.LblDays.Text = "LblDays"
        Me.LblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkView
        '
        Me.ChkView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkView.AutoSize = True
        Me.ChkView.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkView.Location = New System.Drawing.Point(12, 194)
        Me.ChkView.Name = "ChkView"
        Me.ChkView.Size = New System.Drawing.Size(191, 16)
        Me.ChkView.TabIndex = 6
        Me.ChkView.Text = "次回からこのメッセージを表示しない"
        Me.ChkView.UseVisualStyleBackColor = True
        '
        'LblLMdate
        '
        Me.LblLMdate.AutoSize = True
        Me.LblLMdate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblLMdate.ForeColor = System.Drawing.Color.Black
        Me.LblLMdate.Location = New System.Drawing.Point(152, 63)
        Me.LblLMdate.Name = "LblLMdate"
        Me.LblLMdate.Size = New System.Drawing.Size(64, 13)
        Me.LblLMdate.TabIndex = 7
        Me.LblLMdate.Text = "LblLMdate"
        Me.LblLMdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg1
        '
        Me.LblMsg1.Location = New System.Drawing.Point(56, 22)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(237, 15)
        Me.LblMsg1.TabIndex = 8
        Me.LblMsg1.Text = "　ご使用期限が近づいております。"
        '
        'LblMsg2
        '
        Me.LblMsg2.AutoSize = True
        Me.LblMsg2.Location = New System.Drawing.Point(69, 48)
        Me.LblMsg2.Name = "LblMsg2"
        Me.LblMsg2.Size = New System.Drawing.Size(41, 12)
        Me.LblMsg2.TabIndex = 9
        Me.LblMsg2.Text = "製品名"
        Me.LblMsg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProduct
        '
        Me.LblProduct.AutoSize = True
        Me.LblProduct.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblProduct.ForeColor = System.Drawing.Color.Black
        Me.LblProduct.Location = New System.Drawing.Point(152, 47)
        Me.LblProduct.Name = "LblProduct"
        Me.LblProduct.Size = New System.Drawing.Size(68, 13)
        Me.LblProduct.TabIndex = 10
        Me.LblProduct.Text = "LblProduct"
        '
        'Lblwk1
        '
        Me.Lblwk1.AutoSize = True
        Me.Lblwk1.Location = New System.Drawing.Point(137, 47)
        Me.Lblwk1.Name = "Lblwk1"
        Me.Lblwk1.Size = New System.Drawing.Size(11, 12)
        Me.Lblwk1.TabIndex = 11
        Me.Lblwk1.Text = "："
        Me.Lblwk1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblwk2
        '
        Me.Lblwk2.AutoSize = True
        Me.Lblwk2.Location = New System.Drawing.Point(137, 64)
        Me.Lblwk2.Name = "Lblwk2"
        Me.Lblwk2.Size = New System.Drawing.Size(11, 12)
        Me.Lblwk2.TabIndex = 12
        Me.Lblwk2.Text = "："
        Me.Lblwk2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblwk3
        '
        Me.Lblwk3.AutoSize = True
        Me.Lblwk3.Location = New System.Drawing.Point(137, 80)
        Me.Lblwk3.Name = "Lblwk3"
        Me.Lblwk3.Size = New System.Drawing.Size(11, 12)
        Me.Lblwk3.TabIndex = 13
        Me.Lblwk3.Text = "："
        Me.Lblwk3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg6
        '
        Me.LblMsg6.Location = New System.Drawing.Point(36, 152)
        Me.LblMsg6.Name = "LblMsg6"
        Me.LblMsg6.Size = New System.Drawing.Size(259, 28)
        Me.LblMsg6.TabIndex = 14
        Me.LblMsg6.Text = "　ご使用期限を過ぎますとシステムが起動出来なくなりますのでご注意下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LblMsg5
        '
        Me.LblMsg5.Location = New System.Drawing.Point(36, 105)
        Me.LblMsg5.Name = "LblMsg5"
        Me.LblMsg5.Size = New System.Drawing.Size(259, 47)
        Me.LblMsg5.TabIndex = 15
        Me.LblMsg5.Text = "　自動的な契約更新は行っておりませんので、引き続きご契約頂ける場合は、お手数ですが「ソフ" &
    "トウェアレンタル利用申込書」にて手続きをお願い致します。"
        '
        'FrmExpiry
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 222)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblMsg5)
        Me.Controls.Add(Me.LblMsg6)
        Me.Controls.Add(Me.Lblwk3)
        Me.Controls.Add(Me.Lblwk2)
        Me.Controls.Add(Me.Lblwk1)
        Me.Controls.Add(Me.LblProduct)
        Me.Controls.Add(Me.LblMsg2)
        Me.Controls.Add(Me.LblLMdate)
        Me.Controls.Add(Me.ChkView)
        Me.Controls.Add(Me.LblDays)
        Me.Controls.Add(Me.LblMsg3)
        Me.Controls.Add(Me.LblMsg4)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.LblMsg1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExpiry"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "使用期限の確認"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblMsg4 As System.Windows.Forms.Label
    Friend WithEvents LblMsg3 As System.Windows.Forms.Label
    Friend WithEvents LblDays As System.Windows.Forms.Label
    Friend WithEvents ChkView As System.Windows.Forms.CheckBox
    Friend WithEvents LblLMdate As System.Windows.Forms.Label
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label
    Friend WithEvents LblMsg2 As System.Windows.Forms.Label
    Friend WithEvents LblProduct As System.Windows.Forms.Label
    Friend WithEvents Lblwk1 As System.Windows.Forms.Label
    Friend WithEvents Lblwk2 As System.Windows.Forms.Label
    Friend WithEvents Lblwk3 As System.Windows.Forms.Label
    Friend WithEvents LblMsg6 As System.Windows.Forms.Label
    Friend WithEvents LblMsg5 As System.Windows.Forms.Label

End Class
