' Dialog that loads option values from LB into a checkbox and six text boxes when it opens, and
' writes edited values back to LB only when OK is clicked; Cancel closes without writing anything.
' The text boxes select their whole contents on mouse down and reformat themselves on leave, using
' the same decimal places as the load step.
Option Strict Off
Option Explicit On

Public Class frm枠外オプション
    Private Sub ButtonCancel_Click(sender As System.Object, e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOK.Click

        If chk扶壁二枚単純ばりSw.Checked = True Then
            ' The checkbox is stored as an integer flag, and loading treats only 1 as checked.
            LB.扶壁二枚単純ばりSw = 1
        Else
            LB.扶壁二枚単純ばりSw = 0
        End If

        LB.揚圧力考慮G = chk負の揚圧考慮G.Checked
        ' Val reads only the leading number, so "1.5kN" gives 1.5 and "abc" gives 0.
        LB.mvar荷重揚圧力強度G = funMarume(Val(txt荷重揚圧力強度G.Text), 0.001, 0)
        LB.mvar荷重揚圧力距離G = funMarume(Val(txt荷重揚圧力距離G.Text), 0.001, 0)

        ' The boxes don't map to indices in name order: txtGfPu3 writes (3,0) and txtGfPu2 writes
        ' (1,1).
        LB.GfPu(0, 0) = funMarume(Val(txtGfPu0.Text), 0.01, 0)
        LB.GfPu(3, 0) = funMarume(Val(txtGfPu3.Text), 0.01, 0)
        LB.GfPu(1, 0) = funMarume(Val(txtGfPu1.Text), 0.01, 0)
        LB.GfPu(1, 1) = funMarume(Val(txtGfPu2.Text), 0.01, 0)

        Me.Close()
    End Sub

    Private Sub frm枠外オプション_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If mdl変数.LB.扶壁二枚単純ばりSw = 1 Then
            chk扶壁二枚単純ばりSw.Checked = True
        Else
            chk扶壁二枚単純ばりSw.Checked = False
        End If

        chk負の揚圧考慮G.Checked = LB.揚圧力考慮G
        txt荷重揚圧力強度G.Text = Format(mdl変数.LB.mvar荷重揚圧力強度G, "0.000")
        txt荷重揚圧力距離G.Text = Format(mdl変数.LB.mvar荷重揚圧力距離G, "0.000")
        txtGfPu0.Text = Format(mdl変数.LB.GfPu(0, 0), "0.00")
        txtGfPu3.Text = Format(mdl変数.LB.GfPu(3, 0), "0.00")
        txtGfPu1.Text = Format(mdl変数.LB.GfPu(1, 0), "0.00")
        txtGfPu2.Text = Format(mdl変数.LB.GfPu(1, 1), "0.00")

    End Sub

    Private Sub textBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles txtGfPu2.MouseDown, txtGfPu1.MouseDown, txtGfPu3.MouseDown, txtGfPu0.MouseDown, txt荷重揚圧力距離G.MouseDown, txt荷重揚圧力強度G.MouseDown

        ' This late-bound call on an Object needs Option Strict Off.
        sender.SelectAll()

    End Sub

    Private Sub TextBox0000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt荷重揚圧力距離G.Leave, txt荷重揚圧力強度G.Leave

        ' Reformats the text, so "2.5" becomes "2.500" and an empty box becomes "0.000".
        sender.Text = Format(Val(sender.Text), "0.000")
    End Sub

    Private Sub TextBox000_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGfPu2.Leave, txtGfPu1.Leave, txtGfPu3.Leave, txtGfPu0.Leave

        ' Uses two decimals, so "3" becomes "3.00".
        sender.Text = Format(Val(sender.Text), "0.00")

    End Sub
End Class
