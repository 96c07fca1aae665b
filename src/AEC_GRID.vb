Option Strict Off
Option Explicit On
'------------------------------------
'入力表・照査表のグリッド（DataGridView に セルの色・編集・キー操作 の設定を加えたもの）
Public Class AEC_GRID
    Inherits DataGridView

    ''' <summary>
    ''' Shared by every cell. OnCellBeginEdit stores the cell's value here, and OnCellEndEdit hands
    ''' it to 入力値 as Moto, so a rejected entry goes back to what the cell held before editing. One
    ''' field is enough because only one cell is in edit mode at a time.
    ''' </summary>
    Private m編集前 As Object                                '編集を始めたときのセルの値

    ' 次の設定は 26 のグリッドのどれも同じ値（AEC_Cell_Col_Flg・AEC_Cell_EditFlg・AEC_Cell_TxtEditFlg・Aec_Img_Click_Flg は True、
    ' ほかは 0 / False / Nothing。AEC_Img_Enb_Change は 1 にもするがイメージセルの列は無い）で、その値のときの処理だけを下に持つ
    Public Property AEC_Cell_MAX_Value As Integer
    Public Property AEC_Cell_MIN_Value As Integer
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean
    Public Property AEC_EnterFlg As Boolean
    Public Property AEC_GridName As String = ""
    Public Property AEC_Gyo_CFlg As Boolean
    Public Property AEC_Gyo_Nmax As Integer
    Public Property AEC_HelpMsgCtl As Object
    Public Property AEC_HelpMsgFlag As Boolean
    Public Property Aec_Img_Click_Flg As Boolean = True
    Public Property AEC_Img_Enb_Change As Integer
    Public Property AEC_KeyCmdDelFlg As Boolean
    Public Property AEC_LeaveEv_Flg As Integer
    Public Property AEC_Cell_Col_Flg As Boolean = True
    Public Property AEC_Cell_EditFlg As Boolean = True
    Public Property AEC_Cell_TxtEditFlg As Boolean = True
    Public Property AEC_SelectCellColor_Flg As Boolean
    Public Property AEC_Txt_Enb_Change As Integer
    Public Property AEC_LineNoFlag As Boolean
    Public Property AEC_LineMenuFlag As Boolean

    Public Property AEC_CellBackColorNotEdit As Color = Color.LightGray     '編集できないセルの背景色
    Public Property AEC_CellForeColorNotEdit As Color = Color.Black         '編集できないセルの文字色
    Public Property AEC_CellColorCheckOn As Color = Color.LightGreen        'チェック（Set_CellTVal で "True"）のセルの背景色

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

    ''' <summary>表示されている最後の行の番号（行が無ければ -1）。</summary>
    Public ReadOnly Property maxVRow() As Integer
        Get
            Return Rows.GetLastRow(DataGridViewElementStates.Visible)
        End Get
    End Property

    ''' <summary>列を作り直す：テキストセルだけの列を Num 列にする（それまでの列と値は消える）。</summary>
    Public Sub Set_GridofRowCount_TxtAll(ByVal Num As Integer)
        ' The formats and Tags that Set_KetaMoji sets belong to the removed columns, so they must
        ' be set again after this call.
        Columns.Clear()
        For i As Integer = 1 To Num
            Columns.Add(New DataGridViewTextBoxColumn())
        Next
    End Sub

    ''' <summary>列 Col に入力された数値を書式 Keta で表示する。SujiFlg = True なら数値以外は入力できない（元の値に戻す）。</summary>
    Public Sub Set_KetaMoji(ByVal Col As Integer, ByVal Keta As String, ByVal SujiFlg As Boolean)
        Columns(Col).DefaultCellStyle.Format = Keta
        ' 入力値 tests this with Equals(Tag, True), so only a Boolean True makes the column
        ' numeric-only. A Tag of Nothing or the string "True" does not.
        Columns(Col).Tag = SujiFlg
    End Sub

    ''' <summary>選択セルの文字色と背景色。</summary>
    Public Sub Set_CellColorSelected(ByVal ForeCol As Color, ByVal BackCol As Color)
        DefaultCellStyle.SelectionForeColor = ForeCol
        DefaultCellStyle.SelectionBackColor = BackCol
    End Sub

    ''' <summary>セル(Col, Row)のチェック値。"True" のセルは AEC_CellColorCheckOn の色で描く。</summary>
    Public Sub Set_CellTVal(ByVal Col As Integer, ByVal Row As Integer, ByVal TVal As String)
        ' OnCellFormatting compares CStr(Tag) with "True" exactly, so "true" or "1" keep the
        ' normal colour. InvalidateCell makes the new colour appear without waiting for another
        ' repaint.
        Item(Col, Row).Tag = TVal
        InvalidateCell(Col, Row)
    End Sub

    '列 Col に入力された Txt をセルの値にする：数値は列の書式で、数値専用列の数値以外は元の値 Moto のまま
    Private Function 入力値(ByVal Col As Integer, ByVal Txt As Object, ByVal Moto As Object) As Object
        ' With Format "0.00", the text "3.14159" returns the string "3.14". An emptied cell
        ' (Nothing) is not numeric, so in a numeric-only column clearing a cell restores Moto. In
        ' other columns, non-numeric text is kept as typed.
        If IsNumeric(Txt) Then
            If Columns(Col).DefaultCellStyle.Format <> "" Then Return Format(CDbl(Txt), Columns(Col).DefaultCellStyle.Format)
        ElseIf Equals(Columns(Col).Tag, True) Then
            Return Moto
        End If
        Return Txt
    End Function

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        m編集前 = Item(e.ColumnIndex, e.RowIndex).Value
        MyBase.OnCellBeginEdit(e)
    End Sub

    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        ' The value is rewritten before the base call, so CellEndEdit handlers already see the
        ' converted value.
        Item(e.ColumnIndex, e.RowIndex).Value = 入力値(e.ColumnIndex, Item(e.ColumnIndex, e.RowIndex).Value, m編集前)
        MyBase.OnCellEndEdit(e)
    End Sub

    Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
        ' The base call runs first, so these colours override whatever CellFormatting handlers
        ' set. Negative indexes are header cells. The check colour is applied last, so it wins
        ' over the read-only background.
        MyBase.OnCellFormatting(e)
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
        Dim c As DataGridViewCell = Item(e.ColumnIndex, e.RowIndex)
        If c.ReadOnly Then
            e.CellStyle.BackColor = AEC_CellBackColorNotEdit
            e.CellStyle.ForeColor = AEC_CellForeColorNotEdit
        End If
        If CStr(c.Tag) = "True" Then e.CellStyle.BackColor = AEC_CellColorCheckOn
    End Sub

    ''' <summary>
    ''' Ctrl+V is tested in both of the grid's key paths. Returning True marks the key as handled
    ''' and skips the base processing.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If キー操作(keyData) Then Return True
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        If キー操作(e.KeyData) Then Return True
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    'Ctrl+V を処理したら True
    Private Function キー操作(ByVal keyData As Keys) As Boolean
        ' Only the exact Ctrl+V combination counts, and only outside edit mode. A paste inside the
        ' editing box is left to that box.
        If CurrentCell Is Nothing OrElse IsCurrentCellInEditMode OrElse keyData <> (Keys.Control Or Keys.V) OrElse Not Clipboard.ContainsText() Then Return False
        '貼り付け：タブ区切り・改行区切りの文字を現在のセルから右下へ（編集できないセルは飛ばす）
        Dim 行() As String = Clipboard.GetText().TrimEnd(ControlChars.Cr, ControlChars.Lf).Split(ControlChars.Lf)
        ' Trailing CR/LF is trimmed first, so a final line break does not add an empty row.
        ' Splitting on LF and then trimming CR accepts both CRLF and LF text.
        For i As Integer = 0 To 行.Length - 1
            Dim 値() As String = 行(i).TrimEnd(ControlChars.Cr).Split(ControlChars.Tab)
            For j As Integer = 0 To 値.Length - 1
                Dim r As Integer = CurrentCell.RowIndex + i, c As Integer = CurrentCell.ColumnIndex + j
                ' Value j of line i goes to row current+i, column current+j. Cells past the last
                ' row or column are dropped, and no rows are added. A read-only cell is skipped
                ' but keeps its position, so later values do not shift left.
                If r < RowCount AndAlso c < ColumnCount AndAlso Not Item(c, r).ReadOnly Then Item(c, r).Value = 入力値(c, 値(j), Item(c, r).Value)
            Next
        Next
        ' True is returned even when no cell was written, so the base grid never handles this
        ' Ctrl+V.
        Return True
    End Function
End Class

'同じグリッドの旧名（frmMain.vb / frmMain.31.Designer.vb の使われていない宣言だけが使う）
Public Class GARDENIA_GRID
    Inherits AEC_GRID
End Class
