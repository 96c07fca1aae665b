Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PicMain As System.Windows.Forms.PictureBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn全表示 As System.Windows.Forms.Button
    Friend WithEvents Btn縮小 As System.Windows.Forms.Button
    Friend WithEvents Btn拡大 As System.Windows.Forms.Button
    Friend WithEvents Btn堤体全表示 As System.Windows.Forms.Button
    Friend WithEvents GroupBox設計条件2左上 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxT1d As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton吊筋降伏強度Sw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton吊筋降伏強度Sw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents txtかぶり扶壁純 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfD断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents txt寸法前壁鉛直部高 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法前壁水平距離 As System.Windows.Forms.TextBox
    Friend WithEvents txtFhkA As System.Windows.Forms.TextBox
    Friend WithEvents txtFhkL As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法フーチングハンチ As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法フーチング厚 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法フーチング長 As System.Windows.Forms.TextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents txt寸法扶壁背高 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法扶壁頂長 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法ハンチ厚 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法前壁厚 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法底版奥行 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法扶壁厚 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法底版厚 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法全幅 As System.Windows.Forms.TextBox
    Friend WithEvents txt寸法全高さ As System.Windows.Forms.TextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label

End Class
