Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents 模式図ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 計算帳票作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents よくあるご質問ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents バージョン情報AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ライセンス認証ユーザーページToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最新バージョンの確認ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 起動時に最新バージョンをチェックToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton設計 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton形状 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton荷重 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton検討位置 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton吊筋 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton鉄筋設計 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton模式図 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Radio設計基準仕様1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio設計基準仕様0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt業務名称 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox検討パターン As System.Windows.Forms.GroupBox
    Friend WithEvents Radio常時引き波時 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio常時地震時 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio常時のみ As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckK2007Sw As System.Windows.Forms.CheckBox
    Friend WithEvents Radio限界状態設計法 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio許容応力度法 As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl検討位置 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage検討位置 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt裏込土境界線2 As System.Windows.Forms.TextBox

End Class
