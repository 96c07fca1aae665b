<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTuri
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl必要鉄筋径 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cmb吊筋径 = New System.Windows.Forms.ComboBox()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "必要鉄筋径"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl必要鉄筋径
        '
        Me.Lbl必要鉄筋径.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl必要鉄筋径.Location = New System.Drawing.Point(130, 20)
        Me.Lbl必要鉄筋径.Name = "Lbl必要鉄筋径"
        Me.Lbl必要鉄筋径.Size = New System.Drawing.Size(80, 20)
        Me.Lbl必要鉄筋径.TabIndex = 1
        Me.Lbl必要鉄筋径.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "吊筋径"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmb吊筋径
        '
        Me.Cmb吊筋径.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb吊筋径.Location = New System.Drawing.Point(130, 52)
        Me.Cmb吊筋径.Name = "Cmb吊筋径"
        Me.Cmb吊筋径.Size = New System.Drawing.Size(80, 20)
        Me.Cmb吊筋径.TabIndex = 3
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(130, 90)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(80, 27)
        Me.Bt_OK.TabIndex = 4
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'frmTuri
        '
        Me.AcceptButton = Me.Bt_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 135)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl必要鉄筋径)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cmb吊筋径)
        Me.Controls.Add(Me.Bt_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmTuri"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "吊筋径の選択"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl必要鉄筋径 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cmb吊筋径 As System.Windows.Forms.ComboBox
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
End Class
