Public Class frmTuri

    ''' <summary>
    ''' Print07 sets TuriKei to the proposed size just before it calls this, and the default
    ''' instance is reused, so the list is filled and the proposal selected on every call.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
        '吊筋径(1)～(31)のうち設定済みの径を並べる
        Cmb吊筋径.Items.Clear()
        For d As Integer = 1 To 31
            If 吊筋径(d) > 0 Then Cmb吊筋径.Items.Add(吊筋径(d))
        Next
        Cmb吊筋径.SelectedItem = CDbl(TuriKei)

        ShowDialog = MyBase.ShowDialog(Owner)
    End Function

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        ' With nothing selected (the proposal is not in the list) TuriKei keeps its value.
        If Cmb吊筋径.SelectedIndex >= 0 Then TuriKei = Cmb吊筋径.SelectedItem
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
