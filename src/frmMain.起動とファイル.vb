' Runs the main window's startup, file commands, shutdown and page navigation. The constructor
' sizes the seven tab controls to the space left between the strips. It then initialises the data,
' writes a data file, shows the design-condition page and reports any missing helper executables.
' Load resolves the license mode into SP_MODE, builds every grid and background picture, and
' computes the drawing extents. New, Open and Recent share one sequence: ask to save unless
' SP_MODE is -1, recompute extents and scale, redraw PicMain, then show the design-condition page.
' Closing releases the license according to NetMode and manages NetKey.DAT.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Initial outer size of the form, applied in the constructor before the tab controls are
    ''' measured.
    ''' </summary>
    Public MainWidth As Integer = 1024
    Public MainHeight As Integer = 768
    ''' <summary>
    ''' Holds -1 until the Load handler runs, which sets it to 1.
    ''' </summary>
    Public LoadSw As Integer = -1

    ''' <summary>
    ''' These three grids are built in Load by Make_Grid_許容通常 with index 4 and by Make_Grid_限界フーチング
    ''' with indexes 2 and 3.
    ''' </summary>
    Friend WithEvents AeC_GRID許容フーチング As WLB_SI4.AEC_GRID
    Friend WithEvents AeC_GRID限界使用せん断フーチング As WLB_SI4.AEC_GRID
    Friend WithEvents AeC_GRID限界終局せん断フーチング As WLB_SI4.AEC_GRID

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '1024×768
        Me.Size = New System.Drawing.Size(MainWidth, MainHeight)
        ' Each tab control gets the full client width and the height left after the menu, both
        ' tool strips and the status strip. For example, a client height of 730 with strips of 24,
        ' 25, 25 and 22 leaves 634.
        Dim wwidth As Integer = Me.ClientSize.Width
        Dim wheight As Integer = Me.ClientSize.Height - MenuStrip1.Height - ToolStrip1.Height - ToolStrip2.Height - StatusStrip1.Height
        Me.TabControl設計条件.Size = New System.Drawing.Size(wwidth, wheight)
        Me.TabControl形状.Size = New System.Drawing.Size(wwidth, wheight)
        Me.TabControl荷重.Size = New System.Drawing.Size(wwidth, wheight)
        Me.TabControl検討位置.Size = New System.Drawing.Size(wwidth, wheight)
        Me.TabControl吊筋.Size = New System.Drawing.Size(wwidth, wheight)
        Me.TabControl鉄筋設計.Size = New System.Drawing.Size(wwidth, wheight)
        Me.TabControl模式図.Size = New System.Drawing.Size(wwidth, wheight)

        ' Syokika must run before GetBlockInfo so the dialogs show the initialised values, which
        ' are then written to DataFileA.LB2 under APPPATH.
        Call Syokika() '起動時というか初期化

        Call GetBlockInfo() 'ダイアログすべて表示

        ''追加データ出力テスト（2021/09/12）
        Call Write_DFile(APPPATH & "/DataFileA.LB2")

        '設計条件が最初に表示される
        Call ToolStrip2ClickAction(Me.TabControl設計条件)

        '2015/06/23 印刷機能追加
        '2015/12/29 GetAppPrint()を抹消
        Dim strErr As String = "" '2019/01/18 追加
        ' The two print helpers are looked for in the Print subfolder and AutoVerUp.exe directly
        ' in APPPATH. Each missing name is appended in brackets on its own line.
        Dim printExe As String = ""
        printExe = "ViewAEC2007.exe"
        If (My.Computer.FileSystem.FileExists(APPPATH & "\Print\" & printExe) = False) Then
            strErr += "「" & printExe & "」" & vbCrLf
        End If
        printExe = "Word_Cnv.exe"
        If (My.Computer.FileSystem.FileExists(APPPATH & "\Print\" & printExe) = False) Then
            strErr += "「" & printExe & "」" & vbCrLf
        End If
        printExe = "AutoVerUp.exe"
        If (My.Computer.FileSystem.FileExists(APPPATH & "\" & printExe) = False) Then
            strErr += "「" & printExe & "」" & vbCrLf
        End If
        'セットアップが正常に出来ていない可能性のある時…'2019/01/18
        If (strErr <> "") Then
            ' The warning is built only when at least one file is missing, and the constructor
            ' carries on either way.
            strErr = "以下の実行ファイルが見つかりません！" & vbCrLf & strErr & _
            "セットアップが正常に行われていない可能性があります。"
            MsgBox(strErr & vbCrLf & "データを確認してください！", vbCritical, "データエラー")
        End If
    End Sub

#Region "開始と終了"
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim wimage As System.Drawing.Image

        ' Set when Load starts, before the license and grid setup.
        LoadSw = 1

        ' Set to 1 on every start.
        Marume_Sw = 1

        ''ユーザカレントディレクトリの設定
        ChDrive(APPPATH)
        ' Makes APPPATH the working directory, so relative names such as NetKey.DAT in FormClosed
        ' resolve there.
        ChDir(APPPATH)


        Me.Text = My.Application.Info.Title & " Ver." & SYSTEMVER & " - 無題"

        'WebLiceCheck
        g_WebLicense = New AECLicense2.Class1
        oSuperPro = New Superpro
        ' A NetMode of 99 from GetNetMode is handled here as the web mode 2.
        Call GetNetMode()
        If NetMode = 99 Then
            NetMode = 2
        End If
        '2013/02/25 追加
        g_UserName = GetRegValue("Software\AEC Applications\AECLicense2", "NAME")
        g_UserID = GetRegValue("Software\AEC Applications\AECLicense2\BlockTypeL2", "UID")
        g_PDC = GetRegWORD("Software\AEC Applications\AECLicense2\BlockTypeL2", "PDC")
        g_UserPass = GetRegValue("Software\AEC Applications\AECLicense2\BlockTypeL2", "PKEY")
        g_UserPcno = GetRegValue("Software\AEC Applications\AECLicense2", "PCNO")
        ' Mode 0 calls Sp_Pro_Env, which does not assign SP_MODE here. Mode 1 uses funLogin and
        ' mode 2 the web login. Any other mode sets SP_MODE to -1.
        Select Case NetMode
            Case 0
                Call Sp_Pro_Env()
            Case 1
                SP_MODE = funLogin()
            Case 2
                ' A positive result means login succeeded. The dates are then fetched into LMDate
                ' and TDDate for Expiry_Msg, and if lock returns True, the NetKey_Avoid result is
                ' stored in g_Avoid and reported back through Avoid.
                SP_MODE = g_WebLicense.login1(217, "WLBS5", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                If SP_MODE > 0 Then
                    g_WebLicense.ymd(217, "WLBS5", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag) 'Expiry_MsgのYMD追加
                    If (g_WebLicense.lock(217, "WLBS5", Srial_No, g_UserID, g_UserPass, g_UserName) = True) Then    '20121225追加
                        'Webを最初にチェックすぐ終わらないで終了回避チェックをする
                        g_Avoid = NetKey_Avoid()
                        If g_Avoid = True Then
                            g_WebLicense.Avoid(217, "WLBS5", Srial_No, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                ' A result of -99 from the web login falls back to NetKey_On, whose return value
                ' replaces SP_MODE.
                If SP_MODE = -99 Then
                    SP_MODE = NetKey_On()
                End If
            Case Else
                ' SP_MODE of -1 makes New, Open, Recent and closing skip the SaveCheck prompt.
                SP_MODE = -1
        End Select
        ' Runs after the Select, so it sees the dates and SP_MODE produced by whichever branch
        ' ran.
        Call Expiry_Msg(Me)
        Call Sp_Pro_Menu_Check()
        起動時に最新バージョンをチェックToolStripMenuItem.Checked = g_VerCheckFlag

        Call Read_OptionDat()

        ''2014/09/08
        ''最新ファイル4→5
        RecentFile = New System.Windows.Forms.ToolStripMenuItem(4) {}
        RecentFile(0) = MenuItem_RecentFile01
        RecentFile(1) = MenuItem_RecentFile02
        RecentFile(2) = MenuItem_RecentFile03
        RecentFile(3) = MenuItem_RecentFile04
        RecentFile(4) = MenuItem_RecentFile05
        Dim i As Integer
        For i = 0 To 4
            RecentFile(i).Visible = False
        Next i
        Call GetRecentFile()

        ' Refresh forces the splash to paint now, because Load keeps the UI thread busy. The
        ' splash is disposed in frmMain_Shown, so it covers the grid and image setup below.
        frmSplash.Show()    'スプラッシュ画面を表示
        frmSplash.Refresh() '一旦ここで再描画

        Call Make_Grid_残留水位(AeC_GRID残留水圧0)
        Call Make_Grid_残留水位(AeC_GRID残留水圧1)
        Call Make_Grid_残留水位(AeC_GRID残留水圧2)

        Call Make_Grid_引き波波圧(AeC_GRID引き波波圧)

        Call Make_Grid_地盤反力(AeC_GRID地盤反力0)
        Call Make_Grid_地盤反力(AeC_GRID地盤反力1)
        Call Make_Grid_地盤反力(AeC_GRID地盤反力2)

        ' Each panel is moved to (6,6) before its grid is built. The first argument pairs with the
        ' panel: 0, 2, 4 and 5 go with the 前壁, 底版, フーチング and 扶壁 grids.
        Me.Pnl配筋許容前.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_許容通常(0, Me.AeC_GRID許容前壁)
        Me.Pnl配筋許容底.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_許容通常(2, Me.AeC_GRID許容底版)
        Me.Pnl配筋許容フ.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_許容通常(4, Me.AeC_GRID許容フーチング)
        Me.Pnl配筋許容扶.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_許容通常(5, Me.AeC_GRID許容扶壁)

        Me.Pnl配筋許容抜.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_許容抜け出し(Me.AeC_GRID許容抜け出し)


        Me.Pnl配筋限界前.Location = New System.Drawing.Point(6, 6)
        ' The second argument is 0 for the 終局 grid and 1 for the 使用 grid of the same member.
        Call Make_Grid_限界通常(0, 0, Me.AeC_GRID限界終局前壁)
        Call Make_Grid_限界通常(0, 1, Me.AeC_GRID限界使用前壁)

        Me.Pnl配筋限界底.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_限界通常(2, 0, Me.AeC_GRID限界終局底版)
        Call Make_Grid_限界通常(2, 1, Me.AeC_GRID限界使用底版)

        Me.Pnl配筋限界フ.Location = New System.Drawing.Point(6, 6)
        ' The footing has four grids instead of two. Indexes 2 and 3 are the せん断 variants.
        Call Make_Grid_限界フーチング(0, Me.AeC_GRID限界終局フーチング)
        Call Make_Grid_限界フーチング(1, Me.AeC_GRID限界使用フーチング)
        Call Make_Grid_限界フーチング(2, Me.AeC_GRID限界終局せん断フーチング)
        Call Make_Grid_限界フーチング(3, Me.AeC_GRID限界使用せん断フーチング)

        Me.Pnl配筋限界扶.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_限界通常(5, 0, Me.AeC_GRID限界終局扶壁)
        Call Make_Grid_限界通常(5, 1, Me.AeC_GRID限界使用扶壁)

        Me.Pnl配筋限界抜.Location = New System.Drawing.Point(6, 6)
        Call Make_Grid_限界抜け出し(Me.AeC_GRID限界抜け出し)


        '残留水位図
        wimage = System.Drawing.Image.FromFile(APPPATH & "/Material/rwl.bmp")
        ' wimage is reused for each bitmap. Each picture box keeps its own loaded Image through
        ' BackgroundImage, and Image.FromFile throws if the bitmap is absent.
        Pic残留水圧.BackgroundImage = wimage
        Pic残留水圧.BackgroundImageLayout = ImageLayout.Center

        '2013/11/19
        wimage = System.Drawing.Image.FromFile(APPPATH & "/Material/H_nami.bmp")
        '2013/11/19
        Pic引き波波圧.BackgroundImage = wimage
        Pic引き波波圧.BackgroundImageLayout = ImageLayout.Center

        wimage = System.Drawing.Image.FromFile(APPPATH & "/Material/hanryoku.bmp")
        Pic地盤反力.BackgroundImage = wimage
        Pic地盤反力.BackgroundImageLayout = ImageLayout.Center

        wimage = System.Drawing.Image.FromFile(APPPATH & "/Material/F_yoatu.bmp")
        Pic負の揚圧力.BackgroundImage = wimage
        Pic負の揚圧力.BackgroundImageLayout = ImageLayout.Center

        wimage = System.Drawing.Image.FromFile(APPPATH & "/Material/L型新外力.bmp")
        Pic前壁摩擦力他.BackgroundImage = wimage
        Pic前壁摩擦力他.BackgroundImageLayout = ImageLayout.Center

        ' Runs again now that every grid exists, so the dialogs and grids show the current data.
        Call GetBlockInfo() 'ダイアログすべて表示

        ' A ClientRectangle always starts at (0,0), so the minimums are 0 and the maximums are
        ' PicMain's client width and height. Mk_Dan_xyminmax must run before Mk_Dan_scl, which
        ' uses these extents.
        zx_min = Me.PicMain.ClientRectangle.Left
        zx_max = Me.PicMain.ClientRectangle.Width
        zy_min = Me.PicMain.ClientRectangle.Top
        zy_max = Me.PicMain.ClientRectangle.Height

        Call Mk_Dan_xyminmax()
        Call Mk_Dan_scl()

        '設計条件が最初に表示される
        Call ToolStrip2ClickAction(Me.TabControl設計条件)
        '形状イメージの際の位置調整
        Me.GroupBox土圧地震時.Top = Me.GroupBox土圧常時.Top
        ' Puts the seismic earth-pressure group 12 pixels to the right of the normal one. For
        ' example, Left 10 and Width 300 give 322.
        Me.GroupBox土圧地震時.Left = Me.GroupBox土圧常時.Left + Me.GroupBox土圧常時.Width + 12

        ' The backwash and second-reaction groups take the exact locations of their counterparts,
        ' so each pair occupies the same spot.
        Me.GroupBox土圧引き波時.Location = Me.GroupBox土圧地震時.Location
        Me.GroupBox残留水圧引き波時.Location = Me.GroupBox残留水圧地震時.Location
        Me.GroupBox地盤反力2.Location = Me.GroupBox地盤反力1.Location

    End Sub

    '2015/02/10 配筋図ペイント後にフリーズを解消(Windows7)
    '配筋図ペイント中にGRIDが表示されないのでスプラッシュ画面に戻してみた
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after the first display, so the splash stays up for the whole of Load.
        frmSplash.Dispose()
    End Sub

    Private Sub 新規作成NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規作成NToolStripMenuItem.Click, ToolStripButton1.Click

        ' A SaveCheck result of 2 cancels the command and keeps the current data.
        If Not SP_MODE = -1 Then
            If SaveCheck() = 2 Then
                Exit Sub
            End If
        End If

        Me.Text = My.Application.Info.Title & " Ver." & SYSTEMVER & " - 無題"

        ' Extents are recomputed from PicMain's current client size before Mk_Dan_xyminmax and
        ' Mk_Dan_scl run again.
        zx_min = Me.PicMain.ClientRectangle.Left
        zx_max = Me.PicMain.ClientRectangle.Width
        zy_min = Me.PicMain.ClientRectangle.Top
        zy_max = Me.PicMain.ClientRectangle.Height

        ' After resetting, the fresh data is written to DataFileA.LB2, exactly as the constructor
        ' does at startup.
        Call Syokika()
        '新規作成時にデータを保存
        Call Write_DFile(APPPATH & "/DataFileA.LB2")

        Call Mk_Dan_xyminmax()
        Call Mk_Dan_scl()
        Me.PicMain.Refresh()

        ' Pushes the reset values into every dialog before the design-condition page is shown.
        Call GetBlockInfo() 'ダイアログすべて表示
        '設計条件が最初に表示される
        Call ToolStrip2ClickAction(Me.TabControl設計条件)
    End Sub

    Private Sub 開くOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開くOToolStripMenuItem.Click, ToolStripButton2.Click
        If Not SP_MODE = -1 Then
            If SaveCheck() = 2 Then
                Exit Sub
            End If
        End If
        ' Open_DFile returns 0 only on a successful read. On any other result the drawing and the
        ' current page are left unchanged.
        If Open_DFile(0, "") = 0 Then

            Call Mk_Dan_xyminmax()
            Call Mk_Dan_scl()
            Me.PicMain.Refresh()

            '設計条件が最初に表示される
            Call ToolStrip2ClickAction(Me.TabControl設計条件)
        End If
    End Sub

    ' 最近使ったファイル：項目の Text がファイル名（Open_DFile の Sw=1）。後は 開く と同じ
    Private Sub MenuItem_RecentFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click, MenuItem_RecentFile05.Click
        If Not SP_MODE = -1 Then
            If SaveCheck() = 2 Then
                Exit Sub
            End If
        End If
        ' sender is late-bound, so its Text is read from whichever recent-file item raised the
        ' click.
        If Open_DFile(1, sender.Text) = 0 Then

            Call Mk_Dan_xyminmax()
            Call Mk_Dan_scl()
            Me.PicMain.Refresh()

            Call ToolStrip2ClickAction(Me.TabControl設計条件)
        End If
    End Sub

    Private Sub 上書き保存SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上書き保存SToolStripMenuItem.Click, ToolStripButton3.Click
        ' Saves through File_Save.
        Call File_Save()
    End Sub

    Private Sub 名前を付けて保存AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 名前を付けて保存AToolStripMenuItem.Click
        ' Saves through SaveAs_DFile.
        Call SaveAs_DFile()
    End Sub

    '編集済みの場合、フォームを閉じようとすると確認が行われる
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When AUTO_SW is True, or SP_MODE is -1, e.Cancel is left untouched and the form closes
        ' without a prompt.
        If AUTO_SW = False Then
            If Not SP_MODE = -1 Then
                If CInt(SaveCheck()) = 2 Then
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If
            End If
        End If
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim reslt As Boolean
        Dim remain As Long
        Dim g_rtime As String

        ' SaveSetting stores the flag in the per-user VB program settings under "BlockTypeL2".
        SaveSetting("BlockTypeL2", "Settings", "VerCheckFlag", CStr(g_VerCheckFlag))
        Call GetRecentFile()

        ''ユーザカレントディレクトリの設定
        ChDrive(APPPATH)
        ChDir(APPPATH)

        ' Mode 1 logs out through funLogout. Modes 2 and 99 are handled only when SP_MODE is
        ' positive, and mode 0 releases nothing here.
        If NetMode = 1 Then
            SP_MODE = funLogout()  'ハスプログアウト
        ElseIf (NetMode = 2 Or NetMode = 99) AndAlso SP_MODE > 0 Then
            If NetMode = 2 Then
                SP_MODE = g_WebLicense.logout(217, "WLBS5", Srial_No, g_UserID, g_UserPass, g_UserName)
                If (g_WebLicense.lock(217, "WLBS5", Srial_No, g_UserID, g_UserPass, g_UserName) = True) Then    '20121225追加
                    ' hms returns the remaining time in remain. A value below 600 triggers
                    ' NetKey_Create("0").
                    reslt = g_WebLicense.hms(217, "WLBS5", Srial_No, g_UserID, g_UserPass, g_UserName, remain, g_rtime, g_ModeFlag) 'ネットキーのキー残り時間取得 1:残時間取得 0:期間中 -1:使用不可
                    If reslt = True And remain < 600 Then 'Webの残り時間が10分未満の時
                        Call NetKey_Create("0")
                    End If
                Else
                    ' When lock returns False, NetKey.DAT is deleted only if the logout result is
                    ' 1 and the file exists.
                    If SP_MODE = 1 And Dir("NetKey.DAT") <> "" Then
                        Kill("NetKey.DAT")
                    End If
                End If
            Else
                ' Only the NetMode 2 branch assigns reslt, so this call always passes False.
                Call NetKey_Create(NetKey_Limit(reslt))
            End If
        End If


        ' Outside the web modes, any NetKey.DAT left in APPPATH is deleted on every close.
        If (NetMode <> 2 And NetMode <> 99) Then
            If Dir("NetKey.DAT") <> "" Then
                Kill("NetKey.DAT")
            End If
        End If

    End Sub
#End Region

#Region "メニュークリック,ツールバークリック、Tab"

    Private Sub ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 設計条件ToolStripMenuItem.Click, 形状ToolStripMenuItem.Click, ToolStripButton設計.Click, ToolStripButton形状.Click, ToolStripButton荷重.Click, ToolStripButton検討位置.Click, ToolStripButton吊筋.Click, ToolStripButton鉄筋設計.Click, ToolStripButton模式図.Click, 検討位置ToolStripMenuItem.Click, 吊筋ToolStripMenuItem.Click, 鉄筋設計ToolStripMenuItem.Click, 模式図ToolStripMenuItem.Click, 荷重ToolStripMenuItem.Click

        '2012/01/18
        Call SetBlockInfo()

        ' SetBlockInfo stores the current dialog values before the switch. The menu item and
        ' toolbar button of each page are matched by Name and open the same tab control.
        If sender.name = 設計条件ToolStripMenuItem.Name Or sender.name = ToolStripButton設計.Name Then
            Call ToolStrip2ClickAction(Me.TabControl設計条件)
        ElseIf sender.name = 形状ToolStripMenuItem.Name Or sender.name = ToolStripButton形状.Name Then
            Call ToolStrip2ClickAction(Me.TabControl形状)
        ElseIf sender.name = 荷重ToolStripMenuItem.Name Or sender.name = ToolStripButton荷重.Name Then
            Call ToolStrip2ClickAction(Me.TabControl荷重)
        ElseIf sender.name = 検討位置ToolStripMenuItem.Name Or sender.name = ToolStripButton検討位置.Name Then
            Call ToolStrip2ClickAction(Me.TabControl検討位置)
        ElseIf sender.name = 吊筋ToolStripMenuItem.Name Or sender.name = ToolStripButton吊筋.Name Then
            Call ToolStrip2ClickAction(Me.TabControl吊筋)
        ElseIf sender.name = 鉄筋設計ToolStripMenuItem.Name Or sender.name = ToolStripButton鉄筋設計.Name Then
            Call ToolStrip2ClickAction(Me.TabControl鉄筋設計)
        ElseIf sender.name = 模式図ToolStripMenuItem.Name Or sender.name = ToolStripButton模式図.Name Then
            Call ToolStrip2ClickAction(Me.TabControl模式図)
        End If
    End Sub

    '2015/04/22
    Private Sub TabControl_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl設計条件.Selecting, TabControl形状.Selecting, TabControl荷重.Selecting, TabControl検討位置.Selecting, TabControl吊筋.Selecting, TabControl鉄筋設計.Selecting, TabControl模式図.Selecting
        ' Every tab change on the seven tab controls goes through Tab切替Action with the control
        ' that raised it.
        Call Tab切替Action(sender)
    End Sub
#End Region

End Class
