' A notice dialog: the ShowDialog overload stores a day count, a date string and a flag, then the
' Load handler centers the form and fills its labels and checkbox from them.
Option Explicit On
Public Class FrmExpiry
    Dim oDays As Integer
    Dim oEMsw As String
    Dim oDate As String

    ''' <summary>
    ''' Fields are set before MyBase.ShowDialog because FrmExpiry_Load reads them when the form
    ''' first shows.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window, ByVal wDate As String, ByVal wDays As Integer, ByVal wEMsw As String) As System.Windows.Forms.DialogResult
        'メッセージ表示
        oDays = wDays
        oEMsw = wEMsw
        oDate = wDate
        'EMsw 0:表示する　1：表示しない

        ShowDialog = MyBase.ShowDialog(Owner)


    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmExpiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Parentが同一サイズで無い場合等必要
        Me.Top = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height / 2 - Me.Height / 2
        Me.Left = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width / 2 - Me.Width / 2


        Me.Text = "お知らせ"


        PictureBox1.Image = System.Drawing.SystemIcons.Information.ToBitmap()
        LblDays.Text = oDays & "日"
        ' DateValue throws if oDate cannot be parsed as a date.
        LblLMdate.Text = Format(DateValue(oDate), "yyyy年MM月dd日")
        LblProduct.Text = My.Application.Info.ProductName

        ' Only "1" checks ChkView; any other value, Nothing included, leaves it unchecked.
        Select Case oEMsw
            Case "1"
                ChkView.CheckState = CheckState.Checked
            Case Else
                ChkView.CheckState = CheckState.Unchecked
        End Select

    End Sub
End Class
