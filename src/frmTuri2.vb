Public Class frmTuri2

    ''' <summary>
    ''' Print07 sets TuriKei (前壁側) and TuriKei2 (扶壁側) to the proposed sizes just before it
    ''' calls this, and the default instance is reused, so the lists are filled and the proposals
    ''' selected on every call.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult
        '吊筋径(1)～(31)のうち設定済みの径を並べる
        Cmb吊筋径前壁側.Items.Clear()
        Cmb吊筋径扶壁側.Items.Clear()
        For d As Integer = 1 To 31
            If 吊筋径(d) > 0 Then
                Cmb吊筋径前壁側.Items.Add(吊筋径(d))
                Cmb吊筋径扶壁側.Items.Add(吊筋径(d))
            End If
        Next
        Cmb吊筋径前壁側.SelectedItem = CDbl(TuriKei)
        Cmb吊筋径扶壁側.SelectedItem = CDbl(TuriKei2)

        ShowDialog = MyBase.ShowDialog(Owner)
    End Function

    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        ' With nothing selected (the proposal is not in the list) the value is kept.
        If Cmb吊筋径前壁側.SelectedIndex >= 0 Then TuriKei = Cmb吊筋径前壁側.SelectedItem
        If Cmb吊筋径扶壁側.SelectedIndex >= 0 Then TuriKei2 = Cmb吊筋径扶壁側.SelectedItem
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
