Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        AeC_GRID限界抜け出し.AEC_LeaveEv_Flg = 0
        AeC_GRID限界抜け出し.AEC_LineMenuFlag = False
        AeC_GRID限界抜け出し.AEC_LineNoFlag = False
        AeC_GRID限界抜け出し.AEC_ReadOnly_Flg = False
        AeC_GRID限界抜け出し.AEC_RowCount = 0
        AeC_GRID限界抜け出し.AEC_SelectCellColor_Flg = False
        AeC_GRID限界抜け出し.AEC_Txt_Enb_Change = 0
        AeC_GRID限界抜け出し.AllowUserToAddRows = False
        AeC_GRID限界抜け出し.AllowUserToDeleteRows = False
        AeC_GRID限界抜け出し.AllowUserToResizeColumns = False
        AeC_GRID限界抜け出し.AllowUserToResizeRows = False
        AeC_GRID限界抜け出し.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID限界抜け出し.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        AeC_GRID限界抜け出し.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID限界抜け出し.DefaultCellStyle = DataGridViewCellStyle2
        AeC_GRID限界抜け出し.Enabled = False
        AeC_GRID限界抜け出し.Location = New System.Drawing.Point(243, 93)
        AeC_GRID限界抜け出し.Name = "AeC_GRID限界抜け出し"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID限界抜け出し.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        AeC_GRID限界抜け出し.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID限界抜け出し.RowTemplate.Height = 18
        AeC_GRID限界抜け出し.ScrollBars = System.Windows.Forms.ScrollBars.None
        AeC_GRID限界抜け出し.ShowCellToolTips = False
        AeC_GRID限界抜け出し.Size = New System.Drawing.Size(158, 185)
        AeC_GRID限界抜け出し.TabIndex = 423
        '
        'AeC_GRID許容抜け出し
        '
        AeC_GRID許容抜け出し.AEC_Cell_Col_Flg = True
        AeC_GRID許容抜け出し.AEC_Cell_EditFlg = True
        AeC_GRID許容抜け出し.AEC_Cell_MAX_Value = 0
        AeC_GRID許容抜け出し.AEC_Cell_MIN_Value = 0
        AeC_GRID許容抜け出し.AEC_Cell_TxtEditFlg = True
        AeC_GRID許容抜け出し.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID許容抜け出し.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID許容抜け出し.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID許容抜け出し.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID許容抜け出し.AEC_EnterFlg = False
        AeC_GRID許容抜け出し.AEC_GridName = ""
        AeC_GRID許容抜け出し.AEC_Gyo_CFlg = False
        AeC_GRID許容抜け出し.AEC_Gyo_Nmax = 0
        AeC_GRID許容抜け出し.AEC_HelpMsgCtl = Nothing
        AeC_GRID許容抜け出し.AEC_HelpMsgFlag = False
        AeC_GRID許容抜け出し.Aec_Img_Click_Flg = True
        AeC_GRID許容抜け出し.AEC_Img_Enb_Change = 0
        AeC_GRID許容抜け出し.AEC_KeyCmdDelFlg = False
        AeC_GRID許容抜け出し.AEC_LeaveEv_Flg = 0
        AeC_GRID許容抜け出し.AEC_LineMenuFlag = False
        AeC_GRID許容抜け出し.AEC_LineNoFlag = False
        AeC_GRID許容抜け出し.AEC_ReadOnly_Flg = False
        AeC_GRID許容抜け出し.AEC_RowCount = 0
        AeC_GRID許容抜け出し.AEC_SelectCellColor_Flg = False
        AeC_GRID許容抜け出し.AEC_Txt_Enb_Change = 0
        AeC_GRID許容抜け出し.AllowUserToAddRows = False
        AeC_GRID許容抜け出し.AllowUserToDeleteRows = False
        AeC_GRID許容抜け出し.AllowUserToResizeColumns = False
        AeC_GRID許容抜け出し.AllowUserToResizeRows = False
        AeC_GRID許容抜け出し.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID許容抜け出し.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        AeC_GRID許容抜け出し.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID許容抜け出し.DefaultCellStyle = DataGridViewCellStyle5
        AeC_GRID許容抜け出し.Enabled = False
        AeC_GRID許容抜け出し.Location = New System.Drawing.Point(357, 72)
        AeC_GRID許容抜け出し.Name = "AeC_GRID許容抜け出し"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID許容抜け出し.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        AeC_GRID許容抜け出し.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID許容抜け出し.RowTemplate.Height = 18
        AeC_GRID許容抜け出し.ScrollBars = System.Windows.Forms.ScrollBars.None
        AeC_GRID許容抜け出し.ShowCellToolTips = False
        AeC_GRID許容抜け出し.Size = New System.Drawing.Size(158, 232)
        AeC_GRID許容抜け出し.TabIndex = 423
        '
        'AeC_GRID土圧1
        '
        AeC_GRID土圧1.AEC_Cell_Col_Flg = True
        AeC_GRID土圧1.AEC_Cell_EditFlg = True
        AeC_GRID土圧1.AEC_Cell_MAX_Value = 0
        AeC_GRID土圧1.AEC_Cell_MIN_Value = 0
        AeC_GRID土圧1.AEC_Cell_TxtEditFlg = True
        AeC_GRID土圧1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID土圧1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID土圧1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID土圧1.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID土圧1.AEC_EnterFlg = False
        AeC_GRID土圧1.AEC_GridName = ""
        AeC_GRID土圧1.AEC_Gyo_CFlg = False
        AeC_GRID土圧1.AEC_Gyo_Nmax = 0
        AeC_GRID土圧1.AEC_HelpMsgCtl = Nothing
        AeC_GRID土圧1.AEC_HelpMsgFlag = False
        AeC_GRID土圧1.Aec_Img_Click_Flg = True
        AeC_GRID土圧1.AEC_Img_Enb_Change = 0
        AeC_GRID土圧1.AEC_KeyCmdDelFlg = False
        AeC_GRID土圧1.AEC_LeaveEv_Flg = 0
        AeC_GRID土圧1.AEC_LineMenuFlag = False
        AeC_GRID土圧1.AEC_LineNoFlag = False
        AeC_GRID土圧1.AEC_ReadOnly_Flg = False
        AeC_GRID土圧1.AEC_RowCount = 0
        AeC_GRID土圧1.AEC_SelectCellColor_Flg = False
        AeC_GRID土圧1.AEC_Txt_Enb_Change = 0
        AeC_GRID土圧1.AllowUserToAddRows = False
        AeC_GRID土圧1.AllowUserToDeleteRows = False
        AeC_GRID土圧1.AllowUserToResizeColumns = False
        AeC_GRID土圧1.AllowUserToResizeRows = False
        AeC_GRID土圧1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID土圧1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        AeC_GRID土圧1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID土圧1.DefaultCellStyle = DataGridViewCellStyle8
        AeC_GRID土圧1.Location = New System.Drawing.Point(41, 77)
        AeC_GRID土圧1.Name = "AeC_GRID土圧1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID土圧1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        AeC_GRID土圧1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID土圧1.RowTemplate.Height = 18
        AeC_GRID土圧1.ShowCellToolTips = False
        AeC_GRID土圧1.Size = New System.Drawing.Size(151, 146)
        AeC_GRID土圧1.TabIndex = 21
        AeC_GRID土圧1.Tag = ""
        '
        'AeC_GRID土圧0
        '
        AeC_GRID土圧0.AEC_Cell_Col_Flg = True
        AeC_GRID土圧0.AEC_Cell_EditFlg = True
        AeC_GRID土圧0.AEC_Cell_MAX_Value = 0
        AeC_GRID土圧0.AEC_Cell_MIN_Value = 0
        AeC_GRID土圧0.AEC_Cell_TxtEditFlg = True
        AeC_GRID土圧0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID土圧0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID土圧0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID土圧0.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID土圧0.AEC_EnterFlg = False
        AeC_GRID土圧0.AEC_GridName = ""
        AeC_GRID土圧0.AEC_Gyo_CFlg = False
        AeC_GRID土圧0.AEC_Gyo_Nmax = 0
        AeC_GRID土圧0.AEC_HelpMsgCtl = Nothing
        AeC_GRID土圧0.AEC_HelpMsgFlag = False
        AeC_GRID土圧0.Aec_Img_Click_Flg = True
        AeC_GRID土圧0.AEC_Img_Enb_Change = 0
        AeC_GRID土圧0.AEC_KeyCmdDelFlg = False
        AeC_GRID土圧0.AEC_LeaveEv_Flg = 0
        AeC_GRID土圧0.AEC_LineMenuFlag = False
        AeC_GRID土圧0.AEC_LineNoFlag = False
        AeC_GRID土圧0.AEC_ReadOnly_Flg = False
        AeC_GRID土圧0.AEC_RowCount = 0
        AeC_GRID土圧0.AEC_SelectCellColor_Flg = False
        AeC_GRID土圧0.AEC_Txt_Enb_Change = 0
        AeC_GRID土圧0.AllowUserToAddRows = False
        AeC_GRID土圧0.AllowUserToDeleteRows = False
        AeC_GRID土圧0.AllowUserToResizeColumns = False
        AeC_GRID土圧0.AllowUserToResizeRows = False
        AeC_GRID土圧0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID土圧0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        AeC_GRID土圧0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID土圧0.DefaultCellStyle = DataGridViewCellStyle11
        AeC_GRID土圧0.Location = New System.Drawing.Point(41, 77)
        AeC_GRID土圧0.Name = "AeC_GRID土圧0"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID土圧0.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        AeC_GRID土圧0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID土圧0.RowTemplate.Height = 18
        AeC_GRID土圧0.ShowCellToolTips = False
        AeC_GRID土圧0.Size = New System.Drawing.Size(151, 146)
        AeC_GRID土圧0.TabIndex = 20
        AeC_GRID土圧0.Tag = ""
        '
        'AeC_GRID土圧2
        '
        AeC_GRID土圧2.AEC_Cell_Col_Flg = True
        AeC_GRID土圧2.AEC_Cell_EditFlg = True
        AeC_GRID土圧2.AEC_Cell_MAX_Value = 0
        AeC_GRID土圧2.AEC_Cell_MIN_Value = 0
        AeC_GRID土圧2.AEC_Cell_TxtEditFlg = True
        AeC_GRID土圧2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID土圧2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID土圧2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID土圧2.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID土圧2.AEC_EnterFlg = False
        AeC_GRID土圧2.AEC_GridName = ""
        AeC_GRID土圧2.AEC_Gyo_CFlg = False
        AeC_GRID土圧2.AEC_Gyo_Nmax = 0
        AeC_GRID土圧2.AEC_HelpMsgCtl = Nothing
        AeC_GRID土圧2.AEC_HelpMsgFlag = False
        AeC_GRID土圧2.Aec_Img_Click_Flg = True
        AeC_GRID土圧2.AEC_Img_Enb_Change = 0
        AeC_GRID土圧2.AEC_KeyCmdDelFlg = False
        AeC_GRID土圧2.AEC_LeaveEv_Flg = 0
        AeC_GRID土圧2.AEC_LineMenuFlag = False
        AeC_GRID土圧2.AEC_LineNoFlag = False
        AeC_GRID土圧2.AEC_ReadOnly_Flg = False
        AeC_GRID土圧2.AEC_RowCount = 0
        AeC_GRID土圧2.AEC_SelectCellColor_Flg = False
        AeC_GRID土圧2.AEC_Txt_Enb_Change = 0
        AeC_GRID土圧2.AllowUserToAddRows = False
        AeC_GRID土圧2.AllowUserToDeleteRows = False
        AeC_GRID土圧2.AllowUserToResizeColumns = False
        AeC_GRID土圧2.AllowUserToResizeRows = False
        AeC_GRID土圧2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID土圧2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        AeC_GRID土圧2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID土圧2.DefaultCellStyle = DataGridViewCellStyle14
        AeC_GRID土圧2.Location = New System.Drawing.Point(41, 77)
        AeC_GRID土圧2.Name = "AeC_GRID土圧2"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID土圧2.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        AeC_GRID土圧2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID土圧2.RowTemplate.Height = 18
        AeC_GRID土圧2.ShowCellToolTips = False
        AeC_GRID土圧2.Size = New System.Drawing.Size(151, 146)
        AeC_GRID土圧2.TabIndex = 21
        '
        'AeC_GRID残留水圧2
        '
        AeC_GRID残留水圧2.AEC_Cell_Col_Flg = True
        AeC_GRID残留水圧2.AEC_Cell_EditFlg = True
        AeC_GRID残留水圧2.AEC_Cell_MAX_Value = 0
        AeC_GRID残留水圧2.AEC_Cell_MIN_Value = 0
        AeC_GRID残留水圧2.AEC_Cell_TxtEditFlg = True
        AeC_GRID残留水圧2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID残留水圧2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID残留水圧2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID残留水圧2.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID残留水圧2.AEC_EnterFlg = False
        AeC_GRID残留水圧2.AEC_GridName = ""
        AeC_GRID残留水圧2.AEC_Gyo_CFlg = False
        AeC_GRID残留水圧2.AEC_Gyo_Nmax = 0
        AeC_GRID残留水圧2.AEC_HelpMsgCtl = Nothing
        AeC_GRID残留水圧2.AEC_HelpMsgFlag = False
        AeC_GRID残留水圧2.Aec_Img_Click_Flg = True
        AeC_GRID残留水圧2.AEC_Img_Enb_Change = 0
        AeC_GRID残留水圧2.AEC_KeyCmdDelFlg = False
        AeC_GRID残留水圧2.AEC_LeaveEv_Flg = 0
        AeC_GRID残留水圧2.AEC_LineMenuFlag = False
        AeC_GRID残留水圧2.AEC_LineNoFlag = False
        AeC_GRID残留水圧2.AEC_ReadOnly_Flg = False
        AeC_GRID残留水圧2.AEC_RowCount = 0
        AeC_GRID残留水圧2.AEC_SelectCellColor_Flg = False
        AeC_GRID残留水圧2.AEC_Txt_Enb_Change = 0
        AeC_GRID残留水圧2.AllowUserToAddRows = False
        AeC_GRID残留水圧2.AllowUserToDeleteRows = False
        AeC_GRID残留水圧2.AllowUserToResizeColumns = False
        AeC_GRID残留水圧2.AllowUserToResizeRows = False
        AeC_GRID残留水圧2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID残留水圧2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        AeC_GRID残留水圧2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID残留水圧2.DefaultCellStyle = DataGridViewCellStyle17
        AeC_GRID残留水圧2.Location = New System.Drawing.Point(41, 49)
        AeC_GRID残留水圧2.Name = "AeC_GRID残留水圧2"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID残留水圧2.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        AeC_GRID残留水圧2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID残留水圧2.RowTemplate.Height = 18
        AeC_GRID残留水圧2.ShowCellToolTips = False
        AeC_GRID残留水圧2.Size = New System.Drawing.Size(123, 31)
        AeC_GRID残留水圧2.TabIndex = 17
        AeC_GRID残留水圧2.Tag = "1"
        '
        'AeC_GRID残留水圧1
        '
        AeC_GRID残留水圧1.AEC_Cell_Col_Flg = True
        AeC_GRID残留水圧1.AEC_Cell_EditFlg = True
        AeC_GRID残留水圧1.AEC_Cell_MAX_Value = 0
        AeC_GRID残留水圧1.AEC_Cell_MIN_Value = 0
        AeC_GRID残留水圧1.AEC_Cell_TxtEditFlg = True
        AeC_GRID残留水圧1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID残留水圧1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID残留水圧1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID残留水圧1.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID残留水圧1.AEC_EnterFlg = False
        AeC_GRID残留水圧1.AEC_GridName = ""
        AeC_GRID残留水圧1.AEC_Gyo_CFlg = False
        AeC_GRID残留水圧1.AEC_Gyo_Nmax = 0
        AeC_GRID残留水圧1.AEC_HelpMsgCtl = Nothing
        AeC_GRID残留水圧1.AEC_HelpMsgFlag = False
        AeC_GRID残留水圧1.Aec_Img_Click_Flg = True
        AeC_GRID残留水圧1.AEC_Img_Enb_Change = 0
        AeC_GRID残留水圧1.AEC_KeyCmdDelFlg = False
        AeC_GRID残留水圧1.AEC_LeaveEv_Flg = 0
        AeC_GRID残留水圧1.AEC_LineMenuFlag = False
        AeC_GRID残留水圧1.AEC_LineNoFlag = False
        AeC_GRID残留水圧1.AEC_ReadOnly_Flg = False
        AeC_GRID残留水圧1.AEC_RowCount = 0
        AeC_GRID残留水圧1.AEC_SelectCellColor_Flg = False
        AeC_GRID残留水圧1.AEC_Txt_Enb_Change = 0
        AeC_GRID残留水圧1.AllowUserToAddRows = False
        AeC_GRID残留水圧1.AllowUserToDeleteRows = False
        AeC_GRID残留水圧1.AllowUserToResizeColumns = False
        AeC_GRID残留水圧1.AllowUserToResizeRows = False
        AeC_GRID残留水圧1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID残留水圧1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        AeC_GRID残留水圧1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID残留水圧1.DefaultCellStyle = DataGridViewCellStyle20
        AeC_GRID残留水圧1.Location = New System.Drawing.Point(41, 49)
        AeC_GRID残留水圧1.Name = "AeC_GRID残留水圧1"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID残留水圧1.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        AeC_GRID残留水圧1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID残留水圧1.RowTemplate.Height = 18
        AeC_GRID残留水圧1.ShowCellToolTips = False
        AeC_GRID残留水圧1.Size = New System.Drawing.Size(123, 31)
        AeC_GRID残留水圧1.TabIndex = 17
        AeC_GRID残留水圧1.Tag = "1"
        '
        'AeC_GRID残留水圧0
        '
        AeC_GRID残留水圧0.AEC_Cell_Col_Flg = True
        AeC_GRID残留水圧0.AEC_Cell_EditFlg = True
        AeC_GRID残留水圧0.AEC_Cell_MAX_Value = 0
        AeC_GRID残留水圧0.AEC_Cell_MIN_Value = 0
        AeC_GRID残留水圧0.AEC_Cell_TxtEditFlg = True
        AeC_GRID残留水圧0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID残留水圧0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID残留水圧0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID残留水圧0.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID残留水圧0.AEC_EnterFlg = False
        AeC_GRID残留水圧0.AEC_GridName = ""
        AeC_GRID残留水圧0.AEC_Gyo_CFlg = False
        AeC_GRID残留水圧0.AEC_Gyo_Nmax = 0
        AeC_GRID残留水圧0.AEC_HelpMsgCtl = Nothing
        AeC_GRID残留水圧0.AEC_HelpMsgFlag = False
        AeC_GRID残留水圧0.Aec_Img_Click_Flg = True
        AeC_GRID残留水圧0.AEC_Img_Enb_Change = 0
        AeC_GRID残留水圧0.AEC_KeyCmdDelFlg = False
        AeC_GRID残留水圧0.AEC_LeaveEv_Flg = 0
        AeC_GRID残留水圧0.AEC_LineMenuFlag = False
        AeC_GRID残留水圧0.AEC_LineNoFlag = False
        AeC_GRID残留水圧0.AEC_ReadOnly_Flg = False
        AeC_GRID残留水圧0.AEC_RowCount = 0
        AeC_GRID残留水圧0.AEC_SelectCellColor_Flg = False
        AeC_GRID残留水圧0.AEC_Txt_Enb_Change = 0
        AeC_GRID残留水圧0.AllowUserToAddRows = False
        AeC_GRID残留水圧0.AllowUserToDeleteRows = False
        AeC_GRID残留水圧0.AllowUserToResizeColumns = False
        AeC_GRID残留水圧0.AllowUserToResizeRows = False
        AeC_GRID残留水圧0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID残留水圧0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        AeC_GRID残留水圧0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID残留水圧0.DefaultCellStyle = DataGridViewCellStyle23
        AeC_GRID残留水圧0.Location = New System.Drawing.Point(41, 49)
        AeC_GRID残留水圧0.Name = "AeC_GRID残留水圧0"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID残留水圧0.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        AeC_GRID残留水圧0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID残留水圧0.RowTemplate.Height = 18
        AeC_GRID残留水圧0.ShowCellToolTips = False
        AeC_GRID残留水圧0.Size = New System.Drawing.Size(123, 31)
        AeC_GRID残留水圧0.TabIndex = 17
        AeC_GRID残留水圧0.Tag = "0"
        '
        'AeC_GRID引き波波圧
        '
        AeC_GRID引き波波圧.AEC_Cell_Col_Flg = True
        AeC_GRID引き波波圧.AEC_Cell_EditFlg = True
        AeC_GRID引き波波圧.AEC_Cell_MAX_Value = 0
        AeC_GRID引き波波圧.AEC_Cell_MIN_Value = 0
        AeC_GRID引き波波圧.AEC_Cell_TxtEditFlg = True
        AeC_GRID引き波波圧.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID引き波波圧.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID引き波波圧.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID引き波波圧.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID引き波波圧.AEC_EnterFlg = False
        AeC_GRID引き波波圧.AEC_GridName = ""
        AeC_GRID引き波波圧.AEC_Gyo_CFlg = False
        AeC_GRID引き波波圧.AEC_Gyo_Nmax = 0
        AeC_GRID引き波波圧.AEC_HelpMsgCtl = Nothing
        AeC_GRID引き波波圧.AEC_HelpMsgFlag = False
        AeC_GRID引き波波圧.Aec_Img_Click_Flg = True
        AeC_GRID引き波波圧.AEC_Img_Enb_Change = 0
        AeC_GRID引き波波圧.AEC_KeyCmdDelFlg = False
        AeC_GRID引き波波圧.AEC_LeaveEv_Flg = 0
        AeC_GRID引き波波圧.AEC_LineMenuFlag = False
        AeC_GRID引き波波圧.AEC_LineNoFlag = False
        AeC_GRID引き波波圧.AEC_ReadOnly_Flg = False
        AeC_GRID引き波波圧.AEC_RowCount = 0
        AeC_GRID引き波波圧.AEC_SelectCellColor_Flg = False
        AeC_GRID引き波波圧.AEC_Txt_Enb_Change = 0
        AeC_GRID引き波波圧.AllowUserToAddRows = False
        AeC_GRID引き波波圧.AllowUserToDeleteRows = False
        AeC_GRID引き波波圧.AllowUserToResizeColumns = False
        AeC_GRID引き波波圧.AllowUserToResizeRows = False
        AeC_GRID引き波波圧.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID引き波波圧.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        AeC_GRID引き波波圧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID引き波波圧.DefaultCellStyle = DataGridViewCellStyle26
        AeC_GRID引き波波圧.Location = New System.Drawing.Point(41, 49)
        AeC_GRID引き波波圧.Name = "AeC_GRID引き波波圧"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID引き波波圧.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        AeC_GRID引き波波圧.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID引き波波圧.RowTemplate.Height = 18
        AeC_GRID引き波波圧.ShowCellToolTips = False
        AeC_GRID引き波波圧.Size = New System.Drawing.Size(123, 31)
        AeC_GRID引き波波圧.TabIndex = 17
        AeC_GRID引き波波圧.Tag = "0"
        '
        'AeC_GRID地盤反力2
        '
        AeC_GRID地盤反力2.AEC_Cell_Col_Flg = True
        AeC_GRID地盤反力2.AEC_Cell_EditFlg = True
        AeC_GRID地盤反力2.AEC_Cell_MAX_Value = 0
        AeC_GRID地盤反力2.AEC_Cell_MIN_Value = 0
        AeC_GRID地盤反力2.AEC_Cell_TxtEditFlg = True
        AeC_GRID地盤反力2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID地盤反力2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID地盤反力2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID地盤反力2.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID地盤反力2.AEC_EnterFlg = False
        AeC_GRID地盤反力2.AEC_GridName = ""
        AeC_GRID地盤反力2.AEC_Gyo_CFlg = False
        AeC_GRID地盤反力2.AEC_Gyo_Nmax = 0
        AeC_GRID地盤反力2.AEC_HelpMsgCtl = Nothing
        AeC_GRID地盤反力2.AEC_HelpMsgFlag = False
        AeC_GRID地盤反力2.Aec_Img_Click_Flg = True
        AeC_GRID地盤反力2.AEC_Img_Enb_Change = 0
        AeC_GRID地盤反力2.AEC_KeyCmdDelFlg = False
        AeC_GRID地盤反力2.AEC_LeaveEv_Flg = 0
        AeC_GRID地盤反力2.AEC_LineMenuFlag = False
        AeC_GRID地盤反力2.AEC_LineNoFlag = False
        AeC_GRID地盤反力2.AEC_ReadOnly_Flg = False
        AeC_GRID地盤反力2.AEC_RowCount = 0
        AeC_GRID地盤反力2.AEC_SelectCellColor_Flg = False
        AeC_GRID地盤反力2.AEC_Txt_Enb_Change = 0
        AeC_GRID地盤反力2.AllowUserToAddRows = False
        AeC_GRID地盤反力2.AllowUserToDeleteRows = False
        AeC_GRID地盤反力2.AllowUserToResizeColumns = False
        AeC_GRID地盤反力2.AllowUserToResizeRows = False
        AeC_GRID地盤反力2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID地盤反力2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        AeC_GRID地盤反力2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID地盤反力2.DefaultCellStyle = DataGridViewCellStyle29
        AeC_GRID地盤反力2.Location = New System.Drawing.Point(136, 49)
        AeC_GRID地盤反力2.Name = "AeC_GRID地盤反力2"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID地盤反力2.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        AeC_GRID地盤反力2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID地盤反力2.RowTemplate.Height = 18
        AeC_GRID地盤反力2.ShowCellToolTips = False
        AeC_GRID地盤反力2.Size = New System.Drawing.Size(96, 31)
        AeC_GRID地盤反力2.TabIndex = 17
        AeC_GRID地盤反力2.Tag = "0"
        '
        'AeC_GRID地盤反力1
        '
        AeC_GRID地盤反力1.AEC_Cell_Col_Flg = True
        AeC_GRID地盤反力1.AEC_Cell_EditFlg = True
        AeC_GRID地盤反力1.AEC_Cell_MAX_Value = 0
        AeC_GRID地盤反力1.AEC_Cell_MIN_Value = 0
        AeC_GRID地盤反力1.AEC_Cell_TxtEditFlg = True
        AeC_GRID地盤反力1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID地盤反力1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID地盤反力1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID地盤反力1.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID地盤反力1.AEC_EnterFlg = False
        AeC_GRID地盤反力1.AEC_GridName = ""
        AeC_GRID地盤反力1.AEC_Gyo_CFlg = False
        AeC_GRID地盤反力1.AEC_Gyo_Nmax = 0
        AeC_GRID地盤反力1.AEC_HelpMsgCtl = Nothing
        AeC_GRID地盤反力1.AEC_HelpMsgFlag = False
        AeC_GRID地盤反力1.Aec_Img_Click_Flg = True
        AeC_GRID地盤反力1.AEC_Img_Enb_Change = 0
        AeC_GRID地盤反力1.AEC_KeyCmdDelFlg = False
        AeC_GRID地盤反力1.AEC_LeaveEv_Flg = 0
        AeC_GRID地盤反力1.AEC_LineMenuFlag = False
        AeC_GRID地盤反力1.AEC_LineNoFlag = False
        AeC_GRID地盤反力1.AEC_ReadOnly_Flg = False
        AeC_GRID地盤反力1.AEC_RowCount = 0
        AeC_GRID地盤反力1.AEC_SelectCellColor_Flg = False
        AeC_GRID地盤反力1.AEC_Txt_Enb_Change = 0
        AeC_GRID地盤反力1.AllowUserToAddRows = False
        AeC_GRID地盤反力1.AllowUserToDeleteRows = False
        AeC_GRID地盤反力1.AllowUserToResizeColumns = False
        AeC_GRID地盤反力1.AllowUserToResizeRows = False
        AeC_GRID地盤反力1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID地盤反力1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        AeC_GRID地盤反力1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID地盤反力1.DefaultCellStyle = DataGridViewCellStyle32
        AeC_GRID地盤反力1.Location = New System.Drawing.Point(136, 49)
        AeC_GRID地盤反力1.Name = "AeC_GRID地盤反力1"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID地盤反力1.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        AeC_GRID地盤反力1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID地盤反力1.RowTemplate.Height = 18
        AeC_GRID地盤反力1.ShowCellToolTips = False
        AeC_GRID地盤反力1.Size = New System.Drawing.Size(96, 31)
        AeC_GRID地盤反力1.TabIndex = 17
        AeC_GRID地盤反力1.Tag = "0"
        '
        'AeC_GRID地盤反力0
        '
        AeC_GRID地盤反力0.AEC_Cell_Col_Flg = True
        AeC_GRID地盤反力0.AEC_Cell_EditFlg = True
        AeC_GRID地盤反力0.AEC_Cell_MAX_Value = 0
        AeC_GRID地盤反力0.AEC_Cell_MIN_Value = 0
        AeC_GRID地盤反力0.AEC_Cell_TxtEditFlg = True
        AeC_GRID地盤反力0.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID地盤反力0.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID地盤反力0.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID地盤反力0.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID地盤反力0.AEC_EnterFlg = False
        AeC_GRID地盤反力0.AEC_GridName = ""
        AeC_GRID地盤反力0.AEC_Gyo_CFlg = False
        AeC_GRID地盤反力0.AEC_Gyo_Nmax = 0
        AeC_GRID地盤反力0.AEC_HelpMsgCtl = Nothing
        AeC_GRID地盤反力0.AEC_HelpMsgFlag = False
        AeC_GRID地盤反力0.Aec_Img_Click_Flg = True
        AeC_GRID地盤反力0.AEC_Img_Enb_Change = 0
        AeC_GRID地盤反力0.AEC_KeyCmdDelFlg = False
        AeC_GRID地盤反力0.AEC_LeaveEv_Flg = 0
        AeC_GRID地盤反力0.AEC_LineMenuFlag = False
        AeC_GRID地盤反力0.AEC_LineNoFlag = False
        AeC_GRID地盤反力0.AEC_ReadOnly_Flg = False
        AeC_GRID地盤反力0.AEC_RowCount = 0
        AeC_GRID地盤反力0.AEC_SelectCellColor_Flg = False
        AeC_GRID地盤反力0.AEC_Txt_Enb_Change = 0
        AeC_GRID地盤反力0.AllowUserToAddRows = False
        AeC_GRID地盤反力0.AllowUserToDeleteRows = False
        AeC_GRID地盤反力0.AllowUserToResizeColumns = False
        AeC_GRID地盤反力0.AllowUserToResizeRows = False
        AeC_GRID地盤反力0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID地盤反力0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        AeC_GRID地盤反力0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID地盤反力0.DefaultCellStyle = DataGridViewCellStyle35
        AeC_GRID地盤反力0.Location = New System.Drawing.Point(136, 49)
        AeC_GRID地盤反力0.Name = "AeC_GRID地盤反力0"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID地盤反力0.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
        AeC_GRID地盤反力0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID地盤反力0.RowTemplate.Height = 18
        AeC_GRID地盤反力0.ShowCellToolTips = False
        AeC_GRID地盤反力0.Size = New System.Drawing.Size(96, 31)
        AeC_GRID地盤反力0.TabIndex = 17
        AeC_GRID地盤反力0.Tag = "0"
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(2000, 1150)
        Me.Controls.Add(Me.Btn枠外オプション)
        Me.Controls.Add(Me.TabControl検討位置)
        Me.Controls.Add(Me.TabControl設計条件)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl模式図)
        Me.Controls.Add(Me.TabControl吊筋)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl鉄筋設計)
        Me.Controls.Add(Me.TabControl荷重)
        Me.Controls.Add(Me.TabControl形状)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "L型擁壁細部設計3"
        Me.TabControl設計条件.ResumeLayout(False)
        Me.TabPage設計条件1.ResumeLayout(False)
        Me.TabPage設計条件1.PerformLayout()
        CType(Me.Pickeijyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox動水圧.ResumeLayout(False)
        Me.GroupBox動水圧.PerformLayout()
        Me.GroupBox引き波時.ResumeLayout(False)
        Me.GroupBox引き波時.PerformLayout()
        Me.GroupBox検討パターン.ResumeLayout(False)
        Me.GroupBox検討パターン.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage設計条件2.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBoxWlim.ResumeLayout(False)
        Me.GroupBoxWlim.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox材料の特性値.ResumeLayout(False)
        Me.GroupBox材料の特性値.PerformLayout()
        Me.GroupBoxT1d.ResumeLayout(False)
        Me.GroupBoxT1d.PerformLayout()
        Me.GroupBox許容応力度.ResumeLayout(False)
        Me.GroupBox許容応力度.PerformLayout()
        Me.TabPage設計条件3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel有効かぶり入力値.ResumeLayout(False)
        Me.Panel有効かぶり入力値.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.TabPage設計限界.ResumeLayout(False)
        Me.TabPage設計限界.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl形状.ResumeLayout(False)
        Me.TabPage形状寸法.ResumeLayout(False)
        CType(Me.Pic形状種類, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox扶壁数.ResumeLayout(False)
        Me.GroupBox扶壁数.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabControl荷重.ResumeLayout(False)
        Me.TabPage土圧.ResumeLayout(False)
        Me.GroupBox土圧地震時.ResumeLayout(False)
        Me.GroupBox土圧地震時.PerformLayout()
        Me.PanelD1L5.ResumeLayout(False)
        Me.PanelD1L5.PerformLayout()
        Me.PanelD1固定行2.ResumeLayout(False)
        Me.PanelD1固定行2.PerformLayout()
        Me.PanelD1固定行1.ResumeLayout(False)
        Me.PanelD1固定行1.PerformLayout()
        Me.PanelD1L8.ResumeLayout(False)
        Me.PanelD1L8.PerformLayout()
        Me.PanelD1L7.ResumeLayout(False)
        Me.PanelD1L7.PerformLayout()
        Me.PanelD1L6.ResumeLayout(False)
        Me.PanelD1L6.PerformLayout()
        Me.PanelD1L4.ResumeLayout(False)
        Me.PanelD1L4.PerformLayout()
        Me.PanelD1L3.ResumeLayout(False)
        Me.PanelD1L3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.PicDoatu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox土圧常時.ResumeLayout(False)
        Me.GroupBox土圧常時.PerformLayout()
        Me.PanelD0L5.ResumeLayout(False)
        Me.PanelD0L5.PerformLayout()
        Me.PanelD0固定行2.ResumeLayout(False)
        Me.PanelD0固定行2.PerformLayout()
        Me.PanelD0固定行1.ResumeLayout(False)

    End Sub
End Class
