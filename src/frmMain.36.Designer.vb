Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioDeepBeamSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDeepBeamSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel176 As System.Windows.Forms.Panel
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Panel補強筋 As System.Windows.Forms.Panel
    Friend WithEvents Panel224 As System.Windows.Forms.Panel
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents Cmb補強筋Kin As System.Windows.Forms.ComboBox
    Friend WithEvents Panel262 As System.Windows.Forms.Panel
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents Panel231 As System.Windows.Forms.Panel
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Txt補強筋S As System.Windows.Forms.TextBox
    Friend WithEvents Panel229 As System.Windows.Forms.Panel
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Txt補強筋Hon As System.Windows.Forms.TextBox
    Friend WithEvents Txt補強筋αs As System.Windows.Forms.TextBox
    Friend WithEvents txtGbD使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGbD断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents txtGbD断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents Label477 As System.Windows.Forms.Label
    Friend WithEvents Panel193 As System.Windows.Forms.Panel
    Friend WithEvents Label516 As System.Windows.Forms.Label
    Friend WithEvents Label521 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
