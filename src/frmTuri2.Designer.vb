<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTuri2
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl必要鉄筋径前壁側 = New System.Windows.Forms.Label()
        Me.Lbl必要鉄筋径扶壁側 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Cmb吊筋径前壁側 = New System.Windows.Forms.ComboBox()
        Me.Cmb吊筋径扶壁側 = New System.Windows.Forms.ComboBox()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(130, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "前壁側"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(220, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "扶壁側"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "必要鉄筋径"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl必要鉄筋径前壁側
        '
        Me.Lbl必要鉄筋径前壁側.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl必要鉄筋径前壁側.Location = New System.Drawing.Point(130, 40)
        Me.Lbl必要鉄筋径前壁側.Name = "Lbl必要鉄筋径前壁側"
        Me.Lbl必要鉄筋径前壁側.Size = New System.Drawing.Size(80, 20)
        Me.Lbl必要鉄筋径前壁側.TabIndex = 3
        Me.Lbl必要鉄筋径前壁側.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl必要鉄筋径扶壁側
        '
        Me.Lbl必要鉄筋径扶壁側.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl必要鉄筋径扶壁側.Location = New System.Drawing.Point(220, 40)
        Me.Lbl必要鉄筋径扶壁側.Name = "Lbl必要鉄筋径扶壁側"
        Me.Lbl必要鉄筋径扶壁側.Size = New System.Drawing.Size(80, 20)
        Me.Lbl必要鉄筋径扶壁側.TabIndex = 4
        Me.Lbl必要鉄筋径扶壁側.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "吊筋径"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Cmb吊筋径前壁側
        '
        Me.Cmb吊筋径前壁側.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb吊筋径前壁側.Location = New System.Drawing.Point(130, 72)
        Me.Cmb吊筋径前壁側.Name = "Cmb吊筋径前壁側"
        Me.Cmb吊筋径前壁側.Size = New System.Drawing.Size(80, 20)
        Me.Cmb吊筋径前壁側.TabIndex = 6
        '
        'Cmb吊筋径扶壁側
        '
        Me.Cmb吊筋径扶壁側.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb吊筋径扶壁側.Location = New System.Drawing.Point(220, 72)
        Me.Cmb吊筋径扶壁側.Name = "Cmb吊筋径扶壁側"
        Me.Cmb吊筋径扶壁側.Size = New System.Drawing.Size(80, 20)
        Me.Cmb吊筋径扶壁側.TabIndex = 7
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(220, 110)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(80, 27)
        Me.Bt_OK.TabIndex = 8
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'frmTuri2
        '
        Me.AcceptButton = Me.Bt_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 155)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl必要鉄筋径前壁側)
        Me.Controls.Add(Me.Lbl必要鉄筋径扶壁側)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Cmb吊筋径前壁側)
        Me.Controls.Add(Me.Cmb吊筋径扶壁側)
        Me.Controls.Add(Me.Bt_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmTuri2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "吊筋径の選択"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl必要鉄筋径前壁側 As System.Windows.Forms.Label
    Friend WithEvents Lbl必要鉄筋径扶壁側 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Cmb吊筋径前壁側 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb吊筋径扶壁側 As System.Windows.Forms.ComboBox
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
End Class
