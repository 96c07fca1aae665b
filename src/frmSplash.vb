''' <summary>
''' Shows the product name and version on the splash form, centring the name horizontally and
''' placing the version 20 pixels from the right edge.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblSysName.Text = My.Application.Info.ProductName           'プロダクト名称
        LblVersion.Text = "ﾊﾞｰｼﾞｮﾝ" & SYSTEMVER                   'バージョン情報
        LblSysName.Left = Me.Width / 2 - LblSysName.Width / 2       'プロダクト名センタリング()
        LblVersion.Left = Me.Width - LblVersion.Width - 20          'バージョン右寄せ
    End Sub
End Class
