Option Strict Off
Option Explicit On
'------------------------------------
'入力表・照査表のグリッド（DataGridView に セルの色・編集・キー操作 の設定を加えたもの）
Public Class AEC_GRID
    Inherits DataGridView

    Private m色NotEditBack As Color = Color.LightGray
    Private m色NotEditFore As Color = Color.Black
    Private m色CheckOn As Color = Color.LightGreen
    Private mCol_Flg As Boolean = True
    Private mEditFlg As Boolean = True
    Private mTxtEditFlg As Boolean = True
    Private mSelColor_Flg As Boolean = False
    Private mTxt_Enb As Integer = 0
    Private mLineNo As Boolean = False
    Private m編集前 As Object                                '編集を始めたときのセルの値

    Public Property AEC_Cell_MAX_Value As Integer          '入力できる数値の上限（MAX > MIN のときだけ有効）
    Public Property AEC_Cell_MIN_Value As Integer          '入力できる数値の下限
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean     'True: Ctrl+V の貼り付けをしない
    Public Property AEC_EnterFlg As Boolean                'True: Enter で右のセルへ（行末は次の行の先頭へ）
    Public Property AEC_GridName As String = ""            'グリッド名（セルにヘルプ文が無いときのヘルプ表示）
    Public Property AEC_Gyo_CFlg As Boolean                'True: 行メニューで行数を変えてよい
    Public Property AEC_Gyo_Nmax As Integer                '行メニューで増やせる行数の上限（0: 上限なし）
    Public Property AEC_HelpMsgCtl As Object               'ヘルプ文を表示するコントロール（Text を持つもの）
    Public Property AEC_HelpMsgFlag As Boolean             'True: セルに入ったとき AEC_HelpMsgCtl にヘルプ文を出す
    Public Property Aec_Img_Click_Flg As Boolean = True    'True: イメージセルのクリックでチェックを切り替える
    Public Property AEC_Img_Enb_Change As Integer          '0 以外: イメージセルのチェックを入力で変えられる
    Public Property AEC_KeyCmdDelFlg As Boolean            'True: Delete で選択セルの値を消す
    Public Property AEC_LeaveEv_Flg As Integer             '0 以外: グリッドを離れるとき編集中の値を確定する

    ''' <summary>True: 編集できないセルを AEC_CellBackColorNotEdit / AEC_CellForeColorNotEdit の色で描く。</summary>
    Public Property AEC_Cell_Col_Flg() As Boolean
        Get
            Return mCol_Flg
        End Get
        Set(ByVal value As Boolean)
            mCol_Flg = value : Invalidate()
        End Set
    End Property

    ''' <summary>False: どのセルも編集できない。</summary>
    Public Property AEC_Cell_EditFlg() As Boolean
        Get
            Return mEditFlg
        End Get
        Set(ByVal value As Boolean)
            mEditFlg = value : Invalidate()
        End Set
    End Property

    ''' <summary>False: テキストセルは編集できない。</summary>
    Public Property AEC_Cell_TxtEditFlg() As Boolean
        Get
            Return mTxtEditFlg
        End Get
        Set(ByVal value As Boolean)
            mTxtEditFlg = value : Invalidate()
        End Set
    End Property

    ''' <summary>編集できないセルの背景色。</summary>
    Public Property AEC_CellBackColorNotEdit() As Color
        Get
            Return m色NotEditBack
        End Get
        Set(ByVal value As Color)
            m色NotEditBack = value : Invalidate()
        End Set
    End Property

    ''' <summary>編集できないセルの文字色。</summary>
    Public Property AEC_CellForeColorNotEdit() As Color
        Get
            Return m色NotEditFore
        End Get
        Set(ByVal value As Color)
            m色NotEditFore = value : Invalidate()
        End Set
    End Property

    ''' <summary>チェック（Set_CellTVal で "True"）のセルの背景色。</summary>
    Public Property AEC_CellColorCheckOn() As Color
        Get
            Return m色CheckOn
        End Get
        Set(ByVal value As Color)
            m色CheckOn = value : Invalidate()
        End Set
    End Property

    ''' <summary>True: 選択セルの色（Set_CellColorSelected）はグリッドにフォーカスがあるときだけ出す。</summary>
    Public Property AEC_SelectCellColor_Flg() As Boolean
        Get
            Return mSelColor_Flg
        End Get
        Set(ByVal value As Boolean)
            mSelColor_Flg = value : Invalidate()
        End Set
    End Property

    ''' <summary>0 以外: グリッドが使用不可（Enabled = False）のとき文字を灰色で描く。</summary>
    Public Property AEC_Txt_Enb_Change() As Integer
        Get
            Return mTxt_Enb
        End Get
        Set(ByVal value As Integer)
            mTxt_Enb = value : Invalidate()
        End Set
    End Property

    ''' <summary>True: 行ヘッダーに行番号（1 から）を描く。</summary>
    Public Property AEC_LineNoFlag() As Boolean
        Get
            Return mLineNo
        End Get
        Set(ByVal value As Boolean)
            mLineNo = value : Invalidate()
        End Set
    End Property

    ''' <summary>True: グリッド全体を読み取り専用にする。</summary>
    Public Property AEC_ReadOnly_Flg() As Boolean
        Get
            Return MyBase.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            MyBase.ReadOnly = value
        End Set
    End Property

    ''' <summary>行数（RowCount）。同じ値なら何もしない。</summary>
    Public Property AEC_RowCount() As Integer
        Get
            Return RowCount
        End Get
        Set(ByVal value As Integer)
            If value <> RowCount Then RowCount = value
        End Set
    End Property

    ''' <summary>True: 右クリックで 行挿入 / 行削除 のメニューを出す（AEC_Gyo_CFlg と AEC_Gyo_Nmax に従う）。</summary>
    Public Property AEC_LineMenuFlag() As Boolean
        Get
            Return ContextMenuStrip IsNot Nothing
        End Get
        Set(ByVal value As Boolean)
            ContextMenuStrip = Nothing
            If Not value Then Exit Property
            ContextMenuStrip = New ContextMenuStrip()
            ContextMenuStrip.Items.Add("行挿入", Nothing, Sub() If 行数変更可(1) Then Rows.Insert(CurrentCell.RowIndex, 1))
            ContextMenuStrip.Items.Add("行削除", Nothing, Sub() If 行数変更可(-1) Then Rows.RemoveAt(CurrentCell.RowIndex))
            AddHandler ContextMenuStrip.Opening, Sub()
                                                     ContextMenuStrip.Items(0).Enabled = 行数変更可(1)
                                                     ContextMenuStrip.Items(1).Enabled = 行数変更可(-1)
                                                 End Sub
        End Set
    End Property

    ''' <summary>表示されている最後の行の番号（行が無ければ -1）。</summary>
    Public ReadOnly Property maxVRow() As Integer
        Get
            Return Rows.GetLastRow(DataGridViewElementStates.Visible)
        End Get
    End Property

    ''' <summary>列を作り直す：テキストセルだけの列を Num 列にする（それまでの列と値は消える）。</summary>
    Public Sub Set_GridofRowCount_TxtAll(ByVal Num As Integer)
        Columns.Clear()
        For i As Integer = 1 To Num
            Columns.Add(New DataGridViewTextBoxColumn())
        Next
    End Sub

    ''' <summary>列 Col に入力された数値を書式 Keta で表示する。SujiFlg = True なら数値以外は入力できない（元の値に戻す）。</summary>
    Public Sub Set_KetaMoji(ByVal Col As Integer, ByVal Keta As String, ByVal SujiFlg As Boolean)
        Columns(Col).DefaultCellStyle.Format = Keta
        Columns(Col).Tag = SujiFlg
    End Sub

    ''' <summary>選択セルの文字色と背景色。</summary>
    Public Sub Set_CellColorSelected(ByVal ForeCol As Color, ByVal BackCol As Color)
        DefaultCellStyle.SelectionForeColor = ForeCol
        DefaultCellStyle.SelectionBackColor = BackCol
    End Sub

    ''' <summary>セル(Col, Row)のチェック値。"True" のセルは AEC_CellColorCheckOn の色で描く。</summary>
    Public Sub Set_CellTVal(ByVal Col As Integer, ByVal Row As Integer, ByVal TVal As String)
        Item(Col, Row).Tag = TVal
        InvalidateCell(Col, Row)
    End Sub

    Private Function 編集可(ByVal c As DataGridViewCell) As Boolean
        Return AEC_Cell_EditFlg AndAlso Not c.ReadOnly AndAlso (AEC_Cell_TxtEditFlg OrElse Not TypeOf c Is DataGridViewTextBoxCell)
    End Function

    Private Function 行数変更可(ByVal 増減 As Integer) As Boolean
        Return AEC_Gyo_CFlg AndAlso CurrentCell IsNot Nothing AndAlso RowCount + 増減 >= 0 AndAlso (AEC_Gyo_Nmax <= 0 OrElse RowCount + 増減 <= AEC_Gyo_Nmax)
    End Function

    '列 Col に入力された Txt をセルの値にする：数値は範囲を調べて列の書式で、範囲外の数値と数値専用列の数値以外は元の値 Moto のまま
    Private Function 入力値(ByVal Col As Integer, ByVal Txt As Object, ByVal Moto As Object) As Object
        If IsNumeric(Txt) Then
            If AEC_Cell_MAX_Value > AEC_Cell_MIN_Value AndAlso (CDbl(Txt) < AEC_Cell_MIN_Value Or CDbl(Txt) > AEC_Cell_MAX_Value) Then Return Moto
            If Columns(Col).DefaultCellStyle.Format <> "" Then Return Format(CDbl(Txt), Columns(Col).DefaultCellStyle.Format)
        ElseIf Equals(Columns(Col).Tag, True) Then
            Return Moto
        End If
        Return Txt
    End Function

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        If Not 編集可(Item(e.ColumnIndex, e.RowIndex)) Then e.Cancel = True
        m編集前 = Item(e.ColumnIndex, e.RowIndex).Value
        MyBase.OnCellBeginEdit(e)
    End Sub

    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        Item(e.ColumnIndex, e.RowIndex).Value = 入力値(e.ColumnIndex, Item(e.ColumnIndex, e.RowIndex).Value, m編集前)
        MyBase.OnCellEndEdit(e)
    End Sub

    Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
        MyBase.OnCellFormatting(e)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        Dim c As DataGridViewCell = Item(e.ColumnIndex, e.RowIndex)
        If AEC_Cell_Col_Flg AndAlso Not 編集可(c) Then
            e.CellStyle.BackColor = AEC_CellBackColorNotEdit
            e.CellStyle.ForeColor = AEC_CellForeColorNotEdit
        End If
        If CStr(c.Tag) = "True" Then e.CellStyle.BackColor = AEC_CellColorCheckOn
        If AEC_Txt_Enb_Change <> 0 AndAlso Not Enabled Then e.CellStyle.ForeColor = SystemColors.GrayText
        If AEC_SelectCellColor_Flg AndAlso Not ContainsFocus Then
            e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
            e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
        End If
    End Sub

    Protected Overrides Sub OnRowPostPaint(ByVal e As DataGridViewRowPostPaintEventArgs)
        MyBase.OnRowPostPaint(e)
        If AEC_LineNoFlag AndAlso RowHeadersVisible Then TextRenderer.DrawText(e.Graphics, CStr(e.RowIndex + 1), Font, New Rectangle(e.RowBounds.Left, e.RowBounds.Top, RowHeadersWidth, e.RowBounds.Height), RowHeadersDefaultCellStyle.ForeColor)
    End Sub

    Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellClick(e)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        If Aec_Img_Click_Flg AndAlso AEC_Img_Enb_Change <> 0 AndAlso TypeOf Item(e.ColumnIndex, e.RowIndex) Is DataGridViewImageCell Then
            Set_CellTVal(e.ColumnIndex, e.RowIndex, CStr(CStr(Item(e.ColumnIndex, e.RowIndex).Tag) <> "True"))
        End If
    End Sub

    Protected Overrides Sub OnCellEnter(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellEnter(e)
        If Not AEC_HelpMsgFlag OrElse AEC_HelpMsgCtl Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        AEC_HelpMsgCtl.Text = If(Item(e.ColumnIndex, e.RowIndex).ToolTipText <> "", Item(e.ColumnIndex, e.RowIndex).ToolTipText, AEC_GridName)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If AEC_LeaveEv_Flg <> 0 Then EndEdit()
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If キー操作(keyData) Then Return True
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If キー操作(e.KeyData) Then Return True
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    'Enter（AEC_EnterFlg）、Delete（AEC_KeyCmdDelFlg）、Ctrl+V（AEC_CellPst_ReadOnlyFlg = False）を処理したら True
    Private Function キー操作(ByVal keyData As Keys) As Boolean
        If CurrentCell Is Nothing Then Return False
        If keyData = Keys.Enter AndAlso AEC_EnterFlg Then
            EndEdit()
            Dim c As Integer = CurrentCell.ColumnIndex + 1, r As Integer = CurrentCell.RowIndex
            If c >= ColumnCount Then c = 0 : r = r + 1
            If r < RowCount Then CurrentCell = Item(c, r)
            Return True
        End If
        If IsCurrentCellInEditMode Then Return False
        If keyData = Keys.Delete AndAlso AEC_KeyCmdDelFlg Then
            For Each s As DataGridViewCell In SelectedCells
                If 編集可(s) Then s.Value = ""
            Next
            Return True
        End If
        If keyData <> (Keys.Control Or Keys.V) OrElse AEC_CellPst_ReadOnlyFlg OrElse Not Clipboard.ContainsText() Then Return False
        '貼り付け：タブ区切り・改行区切りの文字を現在のセルから右下へ（編集できないセルは飛ばす）
        Dim 行() As String = Clipboard.GetText().TrimEnd(ControlChars.Cr, ControlChars.Lf).Split(ControlChars.Lf)
        For i As Integer = 0 To 行.Length - 1
            Dim 値() As String = 行(i).TrimEnd(ControlChars.Cr).Split(ControlChars.Tab)
            For j As Integer = 0 To 値.Length - 1
                Dim r As Integer = CurrentCell.RowIndex + i, c As Integer = CurrentCell.ColumnIndex + j
                If r < RowCount AndAlso c < ColumnCount AndAlso 編集可(Item(c, r)) Then Item(c, r).Value = 入力値(c, 値(j), Item(c, r).Value)
            Next
        Next
        Return True
    End Function
End Class

'同じグリッドの旧名（frmMain.vb / frmMain.31.Designer.vb の使われていない宣言だけが使う）
Public Class GARDENIA_GRID
    Inherits AEC_GRID
End Class
