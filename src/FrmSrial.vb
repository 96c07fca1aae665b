Public Class FrmSrial

    ''' <summary>
    ''' The default instance is reused, so the current Srial_No is shown on every call.
    ''' </summary>
    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult
        TxtSrial.Text = Srial_No
        ShowDialog = MyBase.ShowDialog()
    End Function

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        ' funChkSrial shows its own message when the serial is wrong; then nothing changes and the
        ' dialog stays open. Only Srial_No is set: no key file, registry or licence mode.
        If funChkSrial(TxtSrial.Text) = False Then Exit Sub
        Srial_No = TxtSrial.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        Me.Close()
    End Sub
End Class
