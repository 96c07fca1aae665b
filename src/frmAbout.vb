Public Class frmAbout

    Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = My.Application.Info.Title & "のバージョン情報"

        'バージョン情報表記
        LabelVersion.Text = "バージョン　" & SYSTEMVER

        'シリアル表記
        If Srial_No = "" Then
            ' An empty serial shows twelve spaces, so the brackets keep the same width.
            LabelSrial.Text = "シリアルNo  [   " & Space(12) & "   ]"
        Else
            LabelSrial.Text = "シリアルNo  [   " & Srial_No & "   ]"
        End If

        Dim stCopy As String = "(C)" & Format(2007, "")
        ' Outside 2007 the current year is appended, turning the notice into a range that starts
        ' at 2007.
        If 2007 <> Year(Now()) Then
            stCopy = stCopy & "-" & Format(Year(Now()), "")
        End If
        LabelCopyright.Text = stCopy & " (株)サンプルソフト"
    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Close()

    End Sub

    Private Sub Bt_Srial_Click(sender As Object, e As EventArgs) Handles Bt_Srial.Click
        ' ShowDialog blocks until the serial form closes, so the label below shows any serial it
        ' set.
        FrmSrial.ShowDialog()

        'シリアル表記
        If Srial_No = "" Then
            LabelSrial.Text = "シリアルNo  [   " & Space(12) & "   ]"
        Else
            LabelSrial.Text = "シリアルNo  [   " & Srial_No & "   ]"
        End If

    End Sub

    Private Sub TextBox4_Click(sender As Object, e As EventArgs) Handles TextBox4.Click

        Dim ウェブサイトのURL As String = "https://www.vendor.example/"      'ホームページのURL
        TextBox4.ForeColor = Color.DarkMagenta

        Try
            System.Diagnostics.Process.Start(ウェブサイトのURL)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
