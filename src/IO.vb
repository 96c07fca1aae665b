' Moves the design data held in LB, and the Kja to Kje values, between disk and the running
' program. Open_DFile picks a file by dialog or by name and hands it to Read_DFile for .LB2 and
' .WLB text, or to Read_DFile2 for .KL2 import. On success it stores the folder and name in
' DATAPATH and DATAFILE, refreshes the registry-backed recent-file menu and the window title, and
' writes a baseline copy to APPPATH/DataFileA.LB2. Write_DFile and Read_DFile walk the same
' positional comma-separated Shift-JIS lines, with version gates and end-of-text tests deciding
' which trailing lines a file holds. SaveCheck writes DataFileB.LB2 and compares it with the
' baseline through File比較, while File_Save and SaveAs_DFile renew the baseline after each write.
' frmMain.SetBlockInfo runs before each write, frmMain.GetBlockInfo after a successful open, and
' Read_OptionDat separately loads a few global switches from Option.dat.
Option Explicit On

Imports System.IO
Imports System.Text

Module IO
    ''' <summary>
    ''' Menu items for the recent-file list. This module uses slots 1 to 4 only, and they mirror the
    ''' registry values RecentFile1 to RecentFile4, slot 1 being the newest.
    ''' </summary>
    Public RecentFile() As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' ThisApp and ThisKey are the application and section names under which SaveSetting and
    ''' GetSetting keep the recent-file list, so changing either one hides the list already stored.
    ''' </summary>
    Public Const ThisApp = "BlockTypeL2"
    Public Const ThisAppWeb = "BlockTypeL2"
    Public Const ThisKey = "Recent Files"

    '-------------------------------------------------------------------------------
    '   機能：データを開く
    '   引数：Sw：0=読込するファイルをOpenFileDialog 1で選択
    '　　　　　　　　1=読込するファイル名(FileName)指定
    '       FileName:読込ファイル名
    '   戻値：True      OK
    '       ：False     キャンセル
    '-------------------------------------------------------------------------------
    Public Function Open_DFile(ByVal Sw As Integer, ByVal FileName As String) As Integer
        ' Returns 0 when a file was read and adopted as the open document, -1 when the dialog is
        ' cancelled or the extension is not one it reads, and 1 when reading failed. Only the 0
        ' path reaches the updates at the end (DATAPATH, DATAFILE, recent list, title and
        ' baseline). With Sw not 0, FileName is used as given and goes through the same extension
        ' test.
        Dim RFileName As String
        Dim CC As String, Extension As String
        Dim iRet As Integer
        RFileName = ""
        If Sw = 0 Then
            With frmMain.OpenFileDialog1
                .Title = "開く"
                ' Clearing FileName keeps the dialog from proposing the previously chosen file.
                .FileName = ""
                'SI単位系対応
                .Filter = My.Application.Info.Title & "|*LB2" & "|重力式係船岸データ(*.KL2)|*.KL2"
                ' The dialog starts in DATAPATH, which holds the folder of the file last opened or
                ' saved, because the success path here and both save functions set it through
                ' GetFilePath.
                .InitialDirectory = DATAPATH
                If frmMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    RFileName = frmMain.OpenFileDialog1.FileName
                    iRet = 0
                Else
                    '取消された
                    RFileName = ""
                    ' Cancel returns before any reader runs, so LB, DATAPATH, DATAFILE and the
                    ' baseline all stay as they were.
                    iRet = -1
                    Return iRet
                End If
            End With
        Else
            RFileName = FileName
        End If

        ' Only the extension chooses the reader. Both tests ignore case, so "wall.lb2" and
        ' "WALL.LB2" take the same branch, and .WLB files go to the same reader as .LB2.
        Extension = Path.GetExtension(RFileName)
        ' CC is the name that later becomes DATAPATH and DATAFILE. It stays the chosen path except
        ' for .KL2, where Read_DFile2 replaces it with that path plus ".LB2".
        CC = RFileName
        If String.Equals(Extension, ".LB2", StringComparison.OrdinalIgnoreCase) Or String.Equals(Extension, ".WLB", StringComparison.OrdinalIgnoreCase) Then
            ' Read_DFile returns -1 when the file does not exist, before LB is touched, and 1 when it
            ' cannot be read; LB then gets back the open document from its baseline.
            iRet = Read_DFile(RFileName)
            If Not iRet = 0 Then
                '読み込みできない時の処理
                If iRet = 1 Then Read_DFile(APPPATH & "/DataFileA.LB2")
                ' Both failure codes from Read_DFile, -1 for a missing file and 1 for an
                ' unreadable one, reach the caller as 1. The baseline reload runs only for 1,
                ' because a missing file returned before LB was reset.
                iRet = 1
                Return iRet
            End If
        ElseIf String.Equals(Extension, ".KL2", StringComparison.OrdinalIgnoreCase) Then
            ' KL2 data is mapped onto the same LB fields as a native file, and is saved under the
            ' returned "x.KL2.LB2", so 上書き保存 never writes LB2 text over the .KL2 ("-1": missing).
            CC = Read_DFile2(RFileName)
            ' Read_DFile2 hands back "-1" both for a missing file and for one it could not read,
            ' and the caller gets 1 in either case.
            If CC = "-1" Then
                iRet = 1
                Return iRet
            End If
        Else
            ' Any other extension is refused before a reader runs, so LB is left unchanged.
            MsgBox(RFileName & "を開けません。", MsgBoxStyle.Critical, "読み込みエラー")
            iRet = -1
            Return iRet
        End If

        ' DATAPATH and DATAFILE are shared state that File_Save joins back together, and the next
        ' dialog opens in DATAPATH. For example, "C:\data\wall.LB2" gives "C:\data\" and
        ' "wall.LB2". They change only after a file was read, so a missing one keeps the open name.
        GetFilePath(CC, DATAPATH, DATAFILE)
        ' The recent list gets RFileName, the file actually opened, not CC. A .KL2 import is
        ' therefore listed under its .KL2 path, while later plain saves go to the .KL2.LB2 name.
        UpdateFileMenu(RFileName)
        ' The title ends in DATAFILE without its last extension: "wall.LB2" shows "wall", and an
        ' imported "x.KL2.LB2" shows "x.KL2". File_Save and SaveAs_DFile treat the document as
        ' untitled only while the title ends in " - 無題", so from here on a plain save writes to
        ' DATAPATH & DATAFILE.
        frmMain.Text = My.Application.Info.Title & " Ver." & SYSTEMVER & " - " & Path.GetFileNameWithoutExtension(DATAFILE)
        ' GetBlockInfo runs only after LB holds the newly read data and before the baseline is
        ' written from LB.
        frmMain.GetBlockInfo()
        ' The baseline is LB written out again by Write_DFile, not a copy of the file just read.
        ' SaveCheck therefore compares two outputs of the same writer, so an older or imported
        ' file whose layout differs still counts as unchanged until the data itself changes.
        Write_DFile(APPPATH & "/DataFileA.LB2")             '比較用
        Open_DFile = iRet
    End Function

    '-------------------------------------------------------------------------------
    '   機能：最近読み込んだファイルの表示処理
    '       FileName:読込ファイル名
    '-------------------------------------------------------------------------------
    Public Sub UpdateFileMenu(ByVal FileName As String)
        ' The three calls must run in this order. OnRecentFileList reads the menu texts, which
        ' still show the registry before this update. WriteRecentFile then rewrites the registry,
        ' and GetRecentFile reloads the menu from it.
        Dim nPos As Integer
        OnRecentFileList(FileName, nPos)
        WriteRecentFile(FileName, nPos)

        GetRecentFile()


    End Sub

    '-------------------------------------------------------------------------------
    '   機能：レジストリーの内容を更新
    '       FileName:読込ファイル名
    '       nPos    :更新するレジストリー位置
    '-------------------------------------------------------------------------------
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer
        ' Looks for FileName among the menu texts of slots 1 to 4. A match returns -1 with nPos at
        ' that slot. No match returns 0 with nPos 4, so the entry in the last slot is the one
        ' pushed out. Example: with A, B, C, D listed, opening C gives nPos 3, and opening E gives
        ' nPos 4.
        Dim i As Integer
        For i = 1 To 4
            If RecentFile(i).Text = FileName Then
                OnRecentFileList = -1
                nPos = i
                Exit Function
            End If
        Next
        OnRecentFileList = 0
        nPos = 4
    End Function

    '-------------------------------------------------------------------------------
    '   機能：レジストリーに書き込む
    '       FileName:読込ファイル名
    '       nPos    :更新するレジストリー位置
    '-------------------------------------------------------------------------------
    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)
        ' Moves each registry entry from nPos-1 down to 1 one slot later, then writes FileName to
        ' slot 1, so the old entry at nPos is overwritten and the newest file comes first. Going
        ' downward moves each value before its own slot is overwritten. Example: A, B, C, D with C
        ' opened (nPos 3) becomes C, A, B, D; with E opened (nPos 4) it becomes E, A, B, C.
        Dim i As Integer
        Dim sText As String, sSection As String

        For i = nPos - 1 To 1 Step -1
            sSection = "RecentFile" & i
            sText = GetSetting(ThisApp, ThisKey, sSection)
            ' An empty or missing entry is not copied forward, so the slot after it keeps its
            ' earlier value.
            If sText <> "" Then
                sSection = "RecentFile" & i + 1
                SaveSetting(ThisApp, ThisKey, sSection, sText)
            End If
        Next
        sSection = "RecentFile1"
        SaveSetting(ThisApp, ThisKey, sSection, FileName)

    End Sub

    '-------------------------------------------------------------------------------
    '   機能：レジストリーから最近読み込んだファイルの表示処理
    '-------------------------------------------------------------------------------
    Public Sub GetRecentFile()
        ' Rebuilds menu slots 1 to 4 from the registry. All four are first cleared and hidden,
        ' then one slot is filled and shown per stored value.
        Dim i As Integer
        Dim Buff As Object

        ' With no first entry stored, the menu is left exactly as it is rather than cleared.
        If GetSetting(ThisApp, ThisKey, "RecentFile1") = Nothing Then
            Exit Sub
        End If
        ' Buff is used only for its count of stored values; the texts themselves come from
        ' GetSetting by name.
        Buff = GetAllSettings(ThisApp, ThisKey)
        For i = 0 To 3
            RecentFile(i + 1).Text = ""
            RecentFile(i + 1).Visible = False
        Next
        ' WriteRecentFile never writes past RecentFile4 while nPos stays at 4 or below, so UBound
        ' is at most 3. Slot n shows RecentFile n by name, because GetAllSettings returns the
        ' values in no fixed order (Mono's registry), and OnRecentFileList takes the slot as nPos.
        For i = 0 To UBound(Buff)
            RecentFile(i + 1).Text = GetSetting(ThisApp, ThisKey, "RecentFile" & i + 1)
            RecentFile(i + 1).Visible = True
        Next

    End Sub

    '-------------------------------------------------------------------------------
    '   機能：最終の\以降のファイル名とフォルダ名に分離する処理
    '   引数：FullPathStr：入力データ
    '       FPath   :フォルダ(出力)
    '       FName   :ファイル名(出力)
    '-------------------------------------------------------------------------------
    Public Sub GetFilePath(ByVal FullPathStr As String, ByRef FPath As String, ByRef FName As String)
        ' Splits at the last backslash or slash (Mono's file dialogs give "/"), and FPath keeps
        ' it. With neither, i ends at 0, so FPath is "" and FName is the whole string.
        ' Empty input gives two empty strings.
        Dim i As Integer, s As String
        ' Joining FPath & FName gives back the input unchanged, which File_Save relies on when it
        ' writes to DATAPATH & DATAFILE.
        If Len(FullPathStr) <= 0 Then
            FPath = ""
            FName = ""
            Exit Sub
        End If

        ' Scans from the last character toward the first, and Exit For leaves i at the separator's
        ' position. For "a/b\c.LB2" it stops at 4, giving "a/b\" and "c.LB2".
        For i = Len(FullPathStr) To 1 Step -1
            s = Mid(FullPathStr, i, 1)
            If s = "\" Or s = "/" Then Exit For
        Next
        FPath = Mid(FullPathStr, 1, i)
        FName = Mid(FullPathStr, i + 1)
    End Sub

    '-------------------------------------------------------------------------------
    '   機能：ファイル内容を比較する
    '-------------------------------------------------------------------------------
    Public Function File比較(ByVal FNameA As String, ByVal FNameB As String) As Integer
        ' Returns 1 when the two files' whole texts differ and 0 when they are equal. Both files
        ' are decoded as Shift-JIS, the encoding Write_DFile uses, and compared as strings, so any
        ' difference, even one formatted digit, counts as a change. Nothing here catches a missing
        ' file, so the StreamReader's exception goes to the caller.
        Dim Str1 As String, Str2 As String

        File比較 = 0
        Using MySR = New StreamReader(FNameA, Encoding.GetEncoding("Shift-JIS"))
            Str1 = MySR.ReadToEnd
        End Using
        Using MySR = New StreamReader(FNameB, Encoding.GetEncoding("Shift-JIS"))
            Str2 = MySR.ReadToEnd
        End Using

        If Str1 <> Str2 Then
            File比較 = 1
        End If
    End Function

    '-------------------------------------------------------------------------------
    '   機能：データファイル書込み
    '   引数：DataFileName
    '-------------------------------------------------------------------------------
    Public Function Write_DFile(ByVal DataFileName As String) As Object
        ' Writes every LB field and the Kja to Kje values as comma-separated Shift-JIS lines, in a
        ' fixed order that Read_DFile reads back purely by position. A line or field added,
        ' dropped or moved here must be matched there behind a version test, or every later value
        ' shifts. On success no value is assigned, so callers test only for -1.
        Dim T As Object

        Dim i As Integer, j As Integer
        Dim ii As Double, jj As Double, kk As Double
        Dim KidouFlg As Boolean '陸上、回動
        Dim Komoji As String



        ' Komoji is the field separator, and Read_DFile splits on the same comma. A text value
        ' written on a shared line therefore must not contain one.
        Komoji = ","

        Try
            ' False overwrites any existing file instead of appending, so each call produces the
            ' whole document.
            Using FNo As New StreamWriter(DataFileName, False, Encoding.GetEncoding("Shift-JIS"))
            With FNo
                .WriteLine("##保存したL型擁壁細部設計のバージョン##")
                ' Read_DFile skips this version line, and takes the next line as 業務名称, only when
                ' the line before it matches the header text exactly.
                .WriteLine("Ver." & SYSTEMVER)

                'ここまで共通
                .WriteLine(LB.業務名称)

                ' Five fields go on this line. Read_DFile treats a line with more than four fields
                ' as the current layout, taking VerInt from the first field and 設計基準仕様 from the
                ' fifth. Booleans are written as True or False, and the reader also strips '#', so
                ' files that wrapped them still parse.
                .Write(DFILEVER)
                .Write(Komoji)
                .Write(LB.検討パターン)
                .Write(Komoji)
                .Write(LB.残留水圧考慮)
                .Write(Komoji)
                .Write(LB.揚圧力考慮)
                .Write(Komoji)

                .WriteLine(LB.設計基準仕様)

                .Write(LB.mvar形状標高(0))
                .Write(Komoji)
                .Write(LB.mvar形状標高(1))
                .Write(Komoji)
                .WriteLine(LB.mvar形状標高(2))

                .Write(LB.潮位(0))
                .Write(Komoji)
                .Write(LB.潮位(1))
                .Write(Komoji)
                .Write(LB.潮位(2))
                .Write(Komoji)
                .WriteLine(LB.潮位(3))

                ' Format rounds to the shown digits, so saving and reopening changes a stored
                ' value: 24.56 written with "0.0" comes back as 24.6.
                .Write(Format(LB.許容応力度(0), "0.0"))
                .Write(Komoji)
                .Write(Format(LB.許容応力度(1), "0.0"))
                .Write(Komoji)
                .Write(Format(LB.許容応力度(2), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.許容応力度(3), "0.00"))
                ' This value sits on a line of its own. Read_DFile reads it only for version 312
                ' and later, so older files go straight to the steel line.
                .WriteLine(Format(LB.許容応力度(7), "0.00"))    '追加

                .Write(Format(LB.許容応力度(4), "0.0"))
                .Write(Komoji)
                .Write(Format(LB.許容応力度(5), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.許容応力度(6), "0.0"))

                ' Written as plain text. Read_DFile trims double quotes from both fields, so files
                ' that quoted them read the same.
                .Write(LB.鉄筋Type(0))
                .Write(Komoji)
                .WriteLine(LB.鉄筋Type(1))

                .Write(Format(LB.上載荷重(LEnum.enm荷重.ekj常時), "0.000"))
                .Write(Komoji)
                .Write(Format(LB.上載荷重(LEnum.enm荷重.ekj地震時), "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.上載荷重(LEnum.enm荷重.ekj引波時), "0.000"))

                .Write(Format(LB.かぶり(0), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.かぶり(1), "0.0"))
                .Write(Format(LB.かぶり(2), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.かぶり(3), "0.0"))

                .Write(Format(LB.かぶり(4), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.かぶり(5), "0.0"))
                .Write(Format(LB.かぶり(6), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.かぶり(7), "0.0"))

                .Write(Format(LB.単重(0), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.単重(1), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.単重(2), "0.00"))
                .Write(Format(LB.単重(3), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.単重(4), "0.00"))

                ' Read_DFile needs 形状種類 before it can settle 底版奥行 for files older than version
                ' 202.
                .WriteLine(LB.形状種類)

                '寸法
                .Write(LB.mvar寸法全巾)
                .Write(Komoji)
                .Write(LB.mvar寸法全高さ)
                .Write(Komoji)
                ' Read_DFile holds this third field in a temporary until フーチング長 has been read two
                ' lines later.
                .WriteLine(LB.mvar寸法底版奥行)
                .Write(LB.mvar寸法前壁厚)
                .Write(Komoji)
                .Write(LB.mvar寸法底版厚)
                .Write(Komoji)
                .WriteLine(LB.mvar寸法ハンチ厚)
                .Write(LB.mvar寸法扶壁厚)
                .Write(Komoji)
                .Write(LB.mvar寸法扶壁頂長)
                .Write(Komoji)
                .WriteLine(LB.mvar寸法扶壁背高)
                .Write(Format(LB.mvar寸法フーチング長, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.mvar寸法フーチング厚, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.mvar寸法フーチングハンチ, "0.000"))
                .Write(LB.mvar寸法前壁水平距離)
                .Write(Komoji)
                .WriteLine(LB.mvar寸法前壁鉛直部高)

                '土圧
                .Write(LB.荷重土圧数(0))
                .Write(Komoji)
                If LB.設計手法 = 0 And LB.検討パターン = 2 Then
                    .WriteLine(LB.荷重土圧数(2))
                Else
                    .WriteLine(LB.荷重土圧数(1))
                End If
                ' Nine rows are always written, whatever the counts, each with five fields: 常時 DL
                ' and P, 地震時 P, then a DL and P pair chosen by the same condition as the count
                ' line. Read_DFile reads exactly nine rows back.
                For i = 0 To 8
                    .Write(Format(LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).DL), "0.000")
                    .Write(Komoji)
                    .Write(Format(LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).P), "0.000")
                    .Write(Komoji)
                    .Write(Format(LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).P), "0.000")
                    .Write(Komoji)
                    If LB.設計手法 = 0 And LB.検討パターン = 2 Then
                        .Write(Format(LB.mvar荷重土圧(i, LEnum.egkPT.ept引波時).DL), "0.000")
                        .Write(Komoji)
                        .WriteLine(Format(LB.mvar荷重土圧(i, LEnum.egkPT.ept引波時).P), "0.000")
                    Else
                        .Write(Format(LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).DL), "0.000")
                        .Write(Komoji)
                        .WriteLine(Format(LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).P, "0.000"))
                    End If
                Next

                '残留水圧
                For i = 0 To 1
                    ' Each row carries columns 0 and 1 only. Column 2 is set equal to column 1 in
                    ' LB right here, so a save also changes LB, and Read_DFile makes the same copy
                    ' when it reads a four-field row.
                    .Write(Format(LB.mvar荷重残留水圧(i, 0).DL, "0.000"))
                    .Write(Komoji)
                    .Write(Format(LB.mvar荷重残留水圧(i, 0).P, "0.000"))
                    .Write(Komoji)
                    .Write(Format(LB.mvar荷重残留水圧(i, 1).DL, "0.000"))
                    .Write(Komoji)
                    .WriteLine(Format(LB.mvar荷重残留水圧(i, 1).P, "0.000"))
                    LB.mvar荷重残留水圧(i, 2).DL = LB.mvar荷重残留水圧(i, 1).DL
                    LB.mvar荷重残留水圧(i, 2).P = LB.mvar荷重残留水圧(i, 1).P
                Next

                '引波圧
                For i = 0 To 2
                    .Write(Format(LB.mvar荷重引波圧(i).DL, "0.000"))
                    .Write(Komoji)
                    .WriteLine(Format(LB.mvar荷重引波圧(i).P, "0.000"))
                Next

                '地盤反力 荷重
                .Write(Format(LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).常時, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).地震時, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).引波時, "0.000"))
                .Write(Format(LB.mvar荷重地盤反力(LEnum.egkF.eつま先).常時, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.mvar荷重地盤反力(LEnum.egkF.eつま先).地震時, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.mvar荷重地盤反力(LEnum.egkF.eつま先).引波時, "0.000"))
                .Write(Format(LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).常時, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).地震時, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).引波時, "0.000"))

                .Write(Format(LB.mvar荷重揚圧力強度, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.mvar荷重揚圧力距離, "0.000"))

                '前壁
                For i = 0 To 3
                    If i < 3 Then
                        .Write(LB.mvar検討前壁(i).Iti)
                        .Write(Komoji)
                    Else
                        .WriteLine(LB.mvar検討前壁(i).Iti)
                    End If
                Next
                .WriteLine(LB.検討底版)
                .WriteLine(LB.検討扶壁(0))

                .Write(LB.吊筋数)
                .Write(Komoji)
                .WriteLine(LB.吊筋状態)
                .Write(Format(LB.mvar吊筋h1, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.mvar吊筋h2, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.mvar吊筋b, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.mvar吊筋l, "0.000"))

                '鉄筋
                For i = 0 To 3
                    .Write(LB.前壁鉄筋種別(i, 0))
                    .Write(Komoji)
                    .Write(LB.前壁鉄筋種別(i, 1))
                    .Write(Komoji)
                    .WriteLine(LB.前壁鉄筋ピッチ(i))
                Next
                For i = 0 To 2
                    .Write(LB.底版鉄筋種別(i, 0))
                    .Write(Komoji)
                    .Write(LB.底版鉄筋種別(i, 1))
                    .Write(Komoji)
                    .WriteLine(LB.底版鉄筋ピッチ(i))
                Next
                .Write(LB.フーチング鉄筋種別(0))
                .Write(Komoji)
                .Write(LB.フーチング鉄筋種別(1))
                .Write(Komoji)
                .WriteLine(LB.フーチング鉄筋ピッチ)
                For i = 0 To 1
                    .Write(LB.扶壁鉄筋種別(i, 0))
                    .Write(Komoji)
                    .Write(LB.扶壁鉄筋種別(i, 1))
                    .Write(Komoji)
                    .Write(LB.扶壁鉄筋本数(i, 0))
                    .Write(Komoji)
                    .WriteLine(LB.扶壁鉄筋本数(i, 1))
                Next
                For i = 0 To 1
                    .Write(LB.抜出鉄筋種別(i, 0))
                    .Write(Komoji)
                    .Write(LB.抜出鉄筋種別(i, 1))
                    .Write(Komoji)
                    .WriteLine(LB.抜出鉄筋ピッチ(i))
                Next

                '複数データ項目
                If LB.検討パターン = 2 Then
                    .WriteLine(LB.引波潮位名称)
                    .WriteLine(LB.潮位MWL)
                End If
                ' From here Read_DFile checks for remaining text before the groups that begin at
                ' けん引力, at 吊筋k and at NFhk. A file may end before any of them, and the fields in
                ' that group then keep their values after Syokika.
                .WriteLine(LB.けん引力)
                .WriteLine(LB.けん引位置)
                .WriteLine(Format(LB.mvar吊筋k, "0.00"))
                .WriteLine(LB.mvar吊筋t)
                .WriteLine(LB.mvar吊筋Dptn)
                .WriteLine(Format(LB.mvar吊筋Gb, "0.00"))
                .WriteLine(Format(LB.mvar吊筋Alf, "0.00"))
                .WriteLine(LB.設計手法)

                ' Six lines, with Fck written twice. Read_DFile assigns both lines to Fck, so the
                ' count must stay six for the following lines to line up.
                .WriteLine(Format(LB.Fck, "0.0"))
                .WriteLine(Format(LB.Ec, "0.0"))
                .WriteLine(Format(LB.Fyk1, "0.0"))
                .WriteLine(Format(LB.Es, "0.0"))
                .WriteLine(Format(LB.Fyk2, "0.0"))
                .WriteLine(Format(LB.Fck, "0.0"))

                .WriteLine(LB.STnm(LEnum.egkT.eコン))
                .WriteLine(LB.STnm(LEnum.egkT.e鋼))
                ' Each of these G tables is written as two lines, egkB.ef first and then egkB.eLt,
                ' each holding the コン, 鋼 and 計画 columns in that order.
                .Write(Format(LB.GmC(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GmC(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GmC(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GmS(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GmS(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GmS(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GmC(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GmC(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GmC(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))
                .Write(Format(LB.GmS(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GmS(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GmS(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GfD(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfD(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfD(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfD(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfD(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfD(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))
                .Write(Format(LB.GfS(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfS(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfS(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfS(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfS(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfS(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GfJ(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfJ(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfJ(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfJ(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfJ(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfJ(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GfH(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfH(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfH(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfH(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfH(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfH(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GfW(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfW(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfW(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfW(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfW(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfW(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GbA(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GbA(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GbA(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GbA(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GbA(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GbA(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GbB(LEnum.egkT.eコン), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GbB(LEnum.egkT.e鋼), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GbB(LEnum.egkT.e計画), "0.00"))

                .Write(Format(LB.GbC(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GbC(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GbC(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GbC(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GbC(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GbC(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GiA(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GiA(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(LB.GiA(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00")
                .Write(Format(LB.GiA(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GiA(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GiA(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                '鉄筋量
                For i = 0 To 3
                    ' The index-0 columns of Kja, Kjb, Kjc, Kjd and Kje come here. Their index-1
                    ' columns and Kjd index 2 follow after the 扶壁 lines below, and Read_DFile
                    ' reads those only inside its NFhk block.
                    .Write(Kja.Tk1(i, 0))
                    .Write(Komoji)
                    .Write(Kja.Tk2(i, 0))
                    .Write(Komoji)
                    .WriteLine(Kja.Tpt(i, 0))
                Next

                For i = 0 To 2
                    .Write(Kjb.Tk1(i, 0))
                    .Write(Komoji)
                    .Write(Kjb.Tk2(i, 0))
                    .Write(Komoji)
                    .WriteLine(Kjb.Tpt(i, 0))
                Next

                .Write(Kjc.Tk1)
                .Write(Komoji)
                .Write(Kjc.Tk2)
                .Write(Komoji)
                .WriteLine(Kjc.Tpt)

                For i = 0 To 1
                    .Write(Kjd.Tk1(i))
                    .Write(Komoji)
                    .Write(Kjd.Tk2(i))
                    .Write(Komoji)
                    .Write(Kjd.Tpt1(i))
                    .Write(Komoji)
                    .WriteLine(Kjd.Tpt2(i))
                Next

                .Write(Kje.Tk1(0))
                .Write(Komoji)
                .Write(Kje.Tp1(0))
                .Write(Komoji)
                .Write(Kje.Tk1(1))
                .Write(Komoji)
                .WriteLine(Kje.Tp1(1))

                ' Read_DFile reads everything from this line through 単重(5) and GnTei as one block,
                ' and only when text remains after the Kje line. Otherwise it sets fixed defaults,
                ' so a field added to this stretch needs a default there too.
                .Write(LB.NFhk)
                .Write(Komoji)
                .Write(LB.mvarFhkA)
                .Write(Komoji)
                .WriteLine(LB.mvarFhkL)
                .WriteLine(LB.検討扶壁(1))
                .WriteLine(LB.FhkBe)

                For i = 0 To 3
                    .Write(LB.前壁鉄筋種別海側(i, 0))
                    .Write(Komoji)
                    .Write(LB.前壁鉄筋種別海側(i, 1))
                    .Write(Komoji)
                    .WriteLine(LB.前壁鉄筋ピッチ海側(i))
                Next
                For i = 0 To 2
                    .Write(LB.底版鉄筋種別下側(i, 0))
                    .Write(Komoji)
                    .Write(LB.底版鉄筋種別下側(i, 1))
                    .Write(Komoji)
                    .WriteLine(LB.底版鉄筋ピッチ下側(i))
                Next
                .Write(LB.扶壁鉄筋種別(2, 0))
                .Write(Komoji)
                .Write(LB.扶壁鉄筋種別(2, 1))
                .Write(Komoji)

                .Write(LB.扶壁鉄筋本数(2, 0))
                .Write(Komoji)
                .WriteLine(LB.扶壁鉄筋本数(2, 1))

                For i = 0 To 3
                    .Write(Kja.Tk1(i, 1))
                    .Write(Komoji)
                    .Write(Kja.Tk2(i, 1))
                    .Write(Komoji)
                    .WriteLine(Kja.Tpt(i, 1))
                Next

                For i = 0 To 2
                    .Write(Kjb.Tk1(i, 1))
                    .Write(Komoji)
                    .Write(Kjb.Tk2(i, 1))
                    .Write(Komoji)
                    .WriteLine(Kjb.Tpt(i, 1))
                Next

                .Write(Kjd.Tk1(2))
                .Write(Komoji)
                .Write(Kjd.Tk2(2))
                .Write(Komoji)
                .Write(Kjd.Tpt1(2))
                .Write(Komoji)
                .WriteLine(Kjd.Tpt2(2))

                .Write(LB.SwGb)
                .Write(Komoji)
                .WriteLine(LB.FGaiSw)

                .Write(LB.DsSw)
                .Write(Komoji)
                .Write(Format(LB.DsLv, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.DsHH, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.DsKh, "0.000"))

                .Write(Format(LB.GfK(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfK(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfK(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfK(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfK(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfK(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GfDs(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDs(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfDs(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfDs(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDs(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfDs(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .WriteLine(LB.FcgSsw)
                .WriteLine(LB.FhkDsw)

                ' かぶり(8) stands alone, then 9 to 11 share one line; かぶり(10) is the one kept to two
                ' decimals.
                .WriteLine(Format(LB.かぶり(8), "0.0"))
                .Write(Format(LB.かぶり(9), "0.0"))
                .Write(Komoji)
                .Write(Format(LB.かぶり(10), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.かぶり(11), "0.0"))

                .Write(Kjd.Tk3(0))
                .Write(Komoji)
                .Write(Kjd.Tk3(1))
                .Write(Komoji)
                .Write(Kjd.Tk3(2))
                .Write(Komoji)
                .Write(Kjd.Tpt3(0))
                .Write(Komoji)
                .Write(Kjd.Tpt3(1))
                .Write(Komoji)
                .WriteLine(Kjd.Tpt3(2))

                .Write(LB.扶壁鉄筋種別(0, 2))
                .Write(Komoji)
                .Write(LB.扶壁鉄筋種別(1, 2))
                .Write(Komoji)
                .Write(LB.扶壁鉄筋種別(2, 2))
                .Write(Komoji)

                .Write(LB.扶壁鉄筋本数(0, 2))
                .Write(Komoji)
                .Write(LB.扶壁鉄筋本数(1, 2))
                .Write(Komoji)
                .WriteLine(LB.扶壁鉄筋本数(2, 2))

                .Write(Format(LB.GfF(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfF(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfF(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfF(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfF(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfF(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.単重(5), "0.00"))
                .Write(Komoji)
                .WriteLine(LB.GnTei)

                ' Read_DFile reads TeiSt, 示方Sw, the six following lines and 吊筋Gc only when text
                ' remains after the GnTei line.
                .WriteLine(LB.TeiSt)
                .WriteLine(LB.示方Sw)

                ' Six lines of fixed numbers follow that do not depend on LB. Read_DFile reads and
                ' discards exactly six lines after 示方Sw, so the line count must stay six for 吊筋Gc
                ' to be found.
                jj = 1.2
                .WriteLine(jj)
                jj = 1.3
                .WriteLine(jj)
                jj = 9
                .Write(jj)
                .Write(Komoji)
                .Write(jj)
                .Write(Komoji)
                .Write(jj)
                .Write(Komoji)
                .Write(jj)
                .Write(Komoji)
                .Write(jj)
                .Write(Komoji)
                .WriteLine(jj)
                jj = 30
                .WriteLine(CInt(jj))
                jj = 0.1
                .WriteLine(jj)
                jj = 200
                .WriteLine(jj)

                .WriteLine(LB.mvar吊筋Gc)
                ' From 丸めSw on, each group is read only when the file's version reaches its gate.
                ' In the order written here the gates are 303 for 丸めSw through GfDf, then 304,
                ' 305, 306, 307, 308, 310, 313, 314, 501, 502, 503 and 504.
                .WriteLine(LB.丸めSw)

                ' Four fields are written. Read_DFile reads four from version 309, and three
                ' before it, in which case the third field goes to 底版背面土圧地震.
                .Write(Format(LB.底版前壁摩擦力常時, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.底版前壁摩擦力地震, "0.000"))
                .Write(Komoji)
                .Write(Format(LB.底版背面土圧常時, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.底版背面土圧地震, "0.000"))

                .WriteLine(LB.mvar吊筋γf)
                .WriteLine(Format(LB.mvar吊筋γi, "0.00"))

                .Write(Format(LB.GfDv(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDv(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfDv(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfDv(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDv(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfDv(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(Format(LB.GfDf(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDf(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfDf(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))

                .Write(Format(LB.GfDf(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDf(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfDf(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .WriteLine(LB.K2007Sw)

                .Write(LB.土圧B層)
                .Write(Komoji)
                .WriteLine(LB.土圧C層)

                .Write(LB.mvar形状標高(3))
                .Write(Komoji)
                .WriteLine(LB.mvar形状標高(4))

                .Write(Format(LB.単重(6), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.単重(7), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.単重(8), "0.00"))

                .Write(Format(LB.単重(9), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.単重(10), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.単重(11), "0.00"))

                .WriteLine(LB.吊筋降伏強度Sw)
                .WriteLine(LB.扶壁二枚単純ばりSw)

                .Write(Format(LB.Wlim(0), "0.00000"))
                .Write(Komoji)
                .WriteLine(Format(LB.Wlim(1), "0.00000"))

                .Write(LB.揚圧力考慮G)
                .Write(Komoji)
                .Write(Format(LB.mvar荷重揚圧力強度G, "0.000"))
                .Write(Komoji)
                .WriteLine(Format(LB.mvar荷重揚圧力距離G, "0.000"))

                .Write(Format(LB.GfPu(LEnum.egkT.eコン, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfPu(LEnum.egkT.e鋼, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfPu(LEnum.egkT.e計画, LEnum.egkB.ef), "0.00"))
                .Write(Format(LB.GfPu(LEnum.egkT.eコン, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfPu(LEnum.egkT.e鋼, LEnum.egkB.eLt), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfPu(LEnum.egkT.e計画, LEnum.egkB.eLt), "0.00"))

                .Write(LB.EFai(0))
                .Write(Komoji)
                .Write(LB.EFai(1))
                .Write(Komoji)
                .WriteLine(LB.EFai(2))

                .WriteLine(LB.fudsw)

                ' Row 3 of eleven G tables for egkB.ef only, on one line. Read_DFile takes them by
                ' position, so the order GfD, GfS, GfJ, GfH, GfW, GfK, GfDs, GfF, GfDv, GfDf, GfPu
                ' must be the same on both sides.
                .Write(Format(LB.GfD(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfS(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfJ(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfH(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfW(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfK(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDs(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfF(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDv(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .Write(Format(LB.GfDf(3, LEnum.egkB.ef), "0.00"))
                .Write(Komoji)
                .WriteLine(Format(LB.GfPu(3, LEnum.egkB.ef), "0.00"))

                .WriteLine(LB.有効かぶりSw)
                .Write(Format(LB.有効かぶり(0), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.有効かぶり(1), "0.0"))
                .Write(Format(LB.有効かぶり(2), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.有効かぶり(3), "0.0"))
                .Write(Format(LB.有効かぶり(4), "0.0"))
                .Write(Komoji)
                .WriteLine(Format(LB.有効かぶり(5), "0.0"))

                .WriteLine(LB.DeepBeamSw)

                ' Aw is not written; Read_DFile derives it from Kin and Hon.
                .Write(LB.Fu補強筋.Kin)
                .Write(Komoji)
                .Write(LB.Fu補強筋.S)
                .Write(Komoji)
                .Write(LB.Fu補強筋.αs)
                .Write(Komoji)
                .WriteLine(LB.Fu補強筋.Hon)

                .Close()
            End With
            End Using
        Catch ex As Exception
            ' A failed write returns -1, so a save takes no baseline from it and reports no success.
            MsgBox(DataFileName & "に書き込めません。", MsgBoxStyle.Critical, "書き込みエラー")
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Returns -1 after the message when the file does not exist, 1 after the message when it
    ''' cannot be read, and 0 otherwise.
    ''' </summary>
    Public Function Read_DFile(ByVal DataFileName As String, Optional ByVal WFlg As Integer = 0) As Object
        ' Fills LB and the Kja to Kje values from a file written by Write_DFile or from the older
        ' layout. VerInt, taken from the fourth line, gates the optional lines, and end-of-text
        ' tests gate the middle blocks of files that simply stop early. After a successful read, a
        ' VerInt below 300 is converted with LB.SI_Conv.
        Dim TstFile As Integer
        Dim VerstArray() As String
        Dim VerInt As Integer
        Dim Writer As String
        Dim i As Integer, j As Integer
        Dim ii As Double
        Dim WYoshiki As Integer
        Dim ArrT() As String

        ' The existence check comes before Syokika, so a missing file leaves the open document in
        ' LB intact.
        If Not File.Exists(DataFileName) Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If
        ' Syokika runs before any field is read. Every field a file does not contain keeps the
        ' value LB holds after it, unless this function sets a default in an Else branch.
        Call Syokika()

        '前回入力を開く
        Try
            Using sr As New System.IO.StreamReader(DataFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            Dim Str As String
            Dim Buff() As String
            Dim TempAry() As String

            Str = sr.ReadLine()
            ' A file with the header has the version text on its second line, skipped here, and
            ' 業務名称 on the third. A file without the header holds 業務名称 on its first line.
            If Str = "##保存したL型擁壁細部設計のバージョン##" Then
                Str = sr.ReadLine()
                Str = sr.ReadLine()

                LB.業務名称 = Str
            Else
                LB.業務名称 = Str
            End If

            TempAry = sr.ReadLine.Split(","c)
            ' A line of four fields or fewer is the older layout. Its first field packs the design
            ' standard together with a version, and the three flags follow with no separate
            ' standard field.
            If TempAry.Length <= 4 Then 'SI単位系対応で4とする
                WYoshiki = TempAry(0)
                ' Below 10 the field is the standard alone and the version is taken as 100; for
                ' example 2 gives 設計基準仕様 2. From 10 to 3999 the last digit is the standard, so
                ' 2013 gives 設計基準仕様 3. A value of 4000 or more sets neither, leaving VerInt at 0,
                ' which fails every version gate and triggers SI_Conv at the end.
                If WYoshiki < 10 Then
                    LB.設計基準仕様 = WYoshiki
                    VerInt = 100
                ElseIf WYoshiki < 4000 Then
                    LB.設計基準仕様 = WYoshiki Mod 10
                    ' The integer division drops the standard digit: 2013 and 2016 both give
                    ' version 201.
                    VerInt = WYoshiki \ 10
                End If
                ' Quotes are stripped from 業務名称 only in the older layout.
                LB.業務名称 = LB.業務名称.Trim(""""c)
                LB.検討パターン = TempAry(1)
                LB.残留水圧考慮 = CBool(TempAry(2).Trim("#"c))
                LB.揚圧力考慮 = CBool(TempAry(3).Trim("#"c))
            Else
                ' In the current layout the first field is the DFILEVER that Write_DFile wrote,
                ' and it is used unchanged as VerInt.
                VerInt = TempAry(0)
                LB.検討パターン = CInt(TempAry(1))
                LB.残留水圧考慮 = CBool(TempAry(2).Trim("#"c))
                LB.揚圧力考慮 = CBool(TempAry(3).Trim("#"c))
                LB.設計基準仕様 = CInt(TempAry(4))
            End If

            Buff = sr.ReadLine.Split(","c)
            LB.mvar形状標高(LEnum.egkH.e躯体頂面) = CDbl(Buff(0))
            LB.mvar形状標高(LEnum.egkH.eつま先) = CDbl(Buff(1))
            LB.mvar形状標高(LEnum.egkH.e底版下面) = CDbl(Buff(2))

            Buff = sr.ReadLine.Split(","c)
            LB.潮位(LEnum.egkH.eAJ) = CDbl(Buff(0))
            LB.潮位(LEnum.egkH.eHWL) = CDbl(Buff(1))
            LB.潮位(LEnum.egkH.eMWL) = CDbl(Buff(2))
            LB.潮位(LEnum.egkH.eLWL) = CDbl(Buff(3))

            Buff = sr.ReadLine.Split(","c)

            LB.許容応力度(LEnum.egkS.eコン許圧縮) = CDbl(Buff(0))
            LB.許容応力度(LEnum.egkS.eコン許曲圧縮) = CDbl(Buff(1))
            LB.許容応力度(LEnum.egkS.eコン許せん断) = CDbl(Buff(2))
            LB.許容応力度(LEnum.egkS.eコン許付着) = CDbl(Buff(3))
            ' Each version gate compares VerInt with a fixed number. Files below it skip the read
            ' and keep Syokika's value, or the value set in an Else branch.
            If VerInt >= 312 Then       '追加3.1.2
                Writer = sr.ReadLine
                LB.許容応力度(LEnum.egkS.eコン許押抜せん断) = CDbl(Writer)
            End If
            Buff = sr.ReadLine.Split(","c)
            LB.許容応力度(LEnum.egkS.e鋼許引張) = CDbl(Buff(0))
            LB.許容応力度(LEnum.egkS.e鋼許曲引張) = CDbl(Buff(1))
            LB.許容応力度(LEnum.egkS.e鋼許せん断) = CDbl(Buff(2))


            Buff = sr.ReadLine().Split(","c)
            LB.鉄筋Type(0) = Buff(0).Trim(""""c)
            LB.鉄筋Type(1) = Buff(1).Trim(""""c)

            Buff = sr.ReadLine.Split(","c)
            LB.上載荷重(LEnum.egkE.e車両) = CDbl(Buff(0))
            LB.上載荷重(LEnum.egkE.e鉄道) = CDbl(Buff(1))
            ' Before 201 the line has two fields, and the 引波時 surcharge keeps its earlier value.
            If VerInt >= 201 Then
                LB.上載荷重(LEnum.enm荷重.ekj引波時) = CDbl(Buff(2))
            End If

            Buff = sr.ReadLine.Split(","c)
            LB.かぶり(0) = CDbl(Buff(0))
            LB.かぶり(1) = CDbl(Buff(1))
            Buff = sr.ReadLine.Split(","c)
            LB.かぶり(2) = CDbl(Buff(0))
            LB.かぶり(3) = CDbl(Buff(1))
            Buff = sr.ReadLine.Split(","c)
            LB.かぶり(4) = CDbl(Buff(0))
            LB.かぶり(5) = CDbl(Buff(1))
            Buff = sr.ReadLine.Split(","c)
            LB.かぶり(6) = CDbl(Buff(0))
            ' Before 301 this line has a single field, and かぶり(7) keeps its value.
            If VerInt >= 301 Then
                LB.かぶり(7) = CDbl(Buff(1))
            End If

            Buff = sr.ReadLine.Split(","c)
            LB.単重(0) = CDbl(Buff(0))
            LB.単重(1) = CDbl(Buff(1))
            LB.単重(2) = CDbl(Buff(2))
            Buff = sr.ReadLine.Split(","c)
            LB.単重(3) = CDbl(Buff(0))
            LB.単重(4) = CDbl(Buff(1))


            Writer = sr.ReadLine
            LB.形状種類 = CInt(Writer)

            Buff = sr.ReadLine.Split(","c)
            LB.mvar寸法全巾 = CDbl(Buff(0))
            LB.mvar寸法全高さ = CDbl(Buff(1))
            ' ii holds 底版奥行 until the footing length is known.
            ii = CDbl(Buff(2))
            Buff = sr.ReadLine.Split(","c)
            LB.mvar寸法前壁厚 = CDbl(Buff(0))
            LB.mvar寸法底版厚 = CDbl(Buff(1))
            LB.mvar寸法ハンチ厚 = CDbl(Buff(2))
            Buff = sr.ReadLine.Split(","c)
            LB.mvar寸法扶壁厚 = CDbl(Buff(0))
            LB.mvar寸法扶壁頂長 = CDbl(Buff(1))
            LB.mvar寸法扶壁背高 = CDbl(Buff(2))
            Buff = sr.ReadLine.Split(","c)
            LB.mvar寸法フーチング長 = CDbl(Buff(0))
            LB.mvar寸法フーチング厚 = CDbl(Buff(1))
            LB.mvar寸法フーチングハンチ = CDbl(Buff(2))

            Buff = sr.ReadLine.Split(","c)
            LB.mvar寸法前壁水平距離 = CDbl(Buff(0))
            LB.mvar寸法前壁鉛直部高 = CDbl(Buff(1))

            ' From version 202 the stored 底版奥行 is used as it is. Earlier files with 形状種類 below 2
            ' have フーチング長 subtracted: a stored 5.0 with フーチング長 1.2 becomes 3.8.
            If VerInt >= 202 Then
                LB.mvar寸法底版奥行 = ii
            Else
                If LB.形状種類 < 2 Then      '閉塞式の時のみ
                    LB.mvar寸法底版奥行 = ii - LB.mvar寸法フーチング長
                Else
                    LB.mvar寸法底版奥行 = ii
                End If
            End If

            ' One field applies the count to all three cases. Two fields give 常時, then 地震時 and 引波時
            ' alike (Write_DFile always writes two: the second is 引波時 or 地震時 by pattern). Three
            ' fields give each case its own count.
            Buff = sr.ReadLine.Split(","c)
            If Buff.Length = 1 Then
                LB.荷重土圧数(LEnum.egkPT.ept常時) = CInt(Buff(0))
                LB.荷重土圧数(LEnum.egkPT.ept地震時) = LB.荷重土圧数(LEnum.egkPT.ept常時)
                LB.荷重土圧数(LEnum.egkPT.ept引波時) = LB.荷重土圧数(LEnum.egkPT.ept常時)
            ElseIf Buff.Length = 2 Then
                LB.荷重土圧数(LEnum.egkPT.ept常時) = CInt(Buff(0))
                LB.荷重土圧数(LEnum.egkPT.ept引波時) = CInt(Buff(1))
                LB.荷重土圧数(LEnum.egkPT.ept地震時) = LB.荷重土圧数(LEnum.egkPT.ept引波時)
            Else
                LB.荷重土圧数(LEnum.egkPT.ept常時) = CInt(Buff(0))
                LB.荷重土圧数(LEnum.egkPT.ept地震時) = CInt(Buff(1))
                LB.荷重土圧数(LEnum.egkPT.ept引波時) = CInt(Buff(2))
            End If

            ' Each count maps to a change-point count: 2 to 2, 4 to 3, 6 to 4, 8 to 5, and any
            ' other value to 2. For example, a 常時 count of 6 gives 土圧荷重変化点数 4.
            For i = LEnum.egkPT.ept常時 To LEnum.egkPT.ept引波時
                If LB.荷重土圧数(i) = 2 Then
                    LB.土圧荷重変化点数(i) = 2
                ElseIf LB.荷重土圧数(i) = 4 Then
                    LB.土圧荷重変化点数(i) = 3
                ElseIf LB.荷重土圧数(i) = 6 Then
                    LB.土圧荷重変化点数(i) = 4
                ElseIf LB.荷重土圧数(i) = 8 Then
                    LB.土圧荷重変化点数(i) = 5
                Else
                    LB.土圧荷重変化点数(i) = 2
                End If
            Next

            ' Nine rows are read whatever the counts, matching the nine that Write_DFile writes.
            ' Only five-field rows are used: the third field is read into ii and dropped, the last
            ' two fill 地震時, and 引波時 is copied from 地震時, so after a reload 引波時 equals 地震時 in every
            ' used row. Rows with any other field count leave Syokika's values.
            For i = 0 To 8
                Buff = sr.ReadLine.Split(","c)
                If Buff.Length = 5 Then     '旧フォーマットのファイルかチェック（天端土層が残っている
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).DL = CDbl(Buff(0))
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).P = CDbl(Buff(1))
                    ii = CDbl(Buff(2))
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).DL = CDbl(Buff(3))
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).P = CDbl(Buff(4))

                    ' The four values pass through Marume.funMarume with a 0.001 step before the
                    ' copy to 引波時.
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).DL = Marume.funMarume(LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).DL, 0.001#, 0)
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).P = Marume.funMarume(LB.mvar荷重土圧(i, LEnum.egkPT.ept常時).P, 0.001#, 0)
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).DL = Marume.funMarume(LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).DL, 0.001#, 0)
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).P = Marume.funMarume(LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).P, 0.001#, 0)
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept引波時).DL = LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).DL
                    LB.mvar荷重土圧(i, LEnum.egkPT.ept引波時).P = LB.mvar荷重土圧(i, LEnum.egkPT.ept地震時).P
                End If
            Next

            For i = 0 To 1
                Buff = sr.ReadLine.Split(","c)
                ' Four fields give columns 0 and 1, with column 2 copied from column 1. Otherwise
                ' six fields give all three columns.
                If Buff.Length = 4 Then
                    LB.mvar荷重残留水圧(i, 0).DL = CDbl(Buff(0))
                    LB.mvar荷重残留水圧(i, 0).P = CDbl(Buff(1))
                    LB.mvar荷重残留水圧(i, 1).DL = CDbl(Buff(2))
                    LB.mvar荷重残留水圧(i, 1).P = CDbl(Buff(3))
                    LB.mvar荷重残留水圧(i, 2).DL = LB.mvar荷重残留水圧(i, 1).DL
                    LB.mvar荷重残留水圧(i, 2).P = LB.mvar荷重残留水圧(i, 1).P
                Else
                    LB.mvar荷重残留水圧(i, 0).DL = CDbl(Buff(0))
                    LB.mvar荷重残留水圧(i, 0).P = CDbl(Buff(1))
                    LB.mvar荷重残留水圧(i, 1).DL = CDbl(Buff(2))
                    LB.mvar荷重残留水圧(i, 1).P = CDbl(Buff(3))
                    LB.mvar荷重残留水圧(i, 2).DL = CDbl(Buff(4))
                    LB.mvar荷重残留水圧(i, 2).P = CDbl(Buff(5))
                End If
            Next

            For i = 0 To 2          '引波圧
                Buff = sr.ReadLine.Split(","c)
                LB.mvar荷重引波圧(i).DL = CDbl(Buff(0))
                LB.mvar荷重引波圧(i).P = CDbl(Buff(1))
            Next

            Buff = sr.ReadLine.Split(","c)       '地盤反力 荷重
            LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).常時 = CDbl(Buff(0))
            LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).地震時 = CDbl(Buff(1))
            ' A two-field line leaves this 引波時 reaction at Syokika's value; the same holds for the
            ' next two lines.
            If Buff.Length = 3 Then
                LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).引波時 = CDbl(Buff(2))
            End If

            Buff = sr.ReadLine.Split(","c)
            LB.mvar荷重地盤反力(LEnum.egkF.eつま先).常時 = CDbl(Buff(0))
            LB.mvar荷重地盤反力(LEnum.egkF.eつま先).地震時 = CDbl(Buff(1))
            If Buff.Length = 3 Then
                LB.mvar荷重地盤反力(LEnum.egkF.eつま先).引波時 = CDbl(Buff(2))
            End If

            Buff = sr.ReadLine.Split(","c)
            LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).常時 = CDbl(Buff(0))
            LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).地震時 = CDbl(Buff(1))
            If Buff.Length = 3 Then
                LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).引波時 = CDbl(Buff(2))
            End If

            Buff = sr.ReadLine.Split(","c)
            LB.mvar荷重揚圧力強度 = CDbl(Buff(0))
            LB.mvar荷重揚圧力距離 = CDbl(Buff(1))

            Buff = sr.ReadLine.Split(","c)
            ' Flg is False only when the value read equals 1E-10 exactly. Any other value, 0
            ' included, marks the position as used.
            For i = 0 To 3
                LB.mvar検討前壁(i).Iti = CDbl(Buff(i))
                If LB.mvar検討前壁(i).Iti <> 1E-10 Then
                    LB.mvar検討前壁(i).Flg = True
                Else
                    LB.mvar検討前壁(i).Flg = False
                End If
            Next
            Buff = sr.ReadLine.Split(","c)
            LB.検討底版 = CInt(Buff(0))


            Buff = sr.ReadLine.Split(","c)
            LB.mvar検討扶壁(0).Iti = CDbl(Buff(0))
            ' Same 1E-10 test as for the four 前壁 positions.
            If LB.mvar検討扶壁(0).Iti <> 1E-10 Then
                LB.mvar検討扶壁(0).Flg = True
            Else
                LB.mvar検討扶壁(0).Flg = False
            End If
            Buff = sr.ReadLine.Split(","c)
            LB.吊筋数 = CInt(Buff(0))
            LB.吊筋状態 = CInt(Buff(1))

            Buff = sr.ReadLine.Split(","c)
            LB.mvar吊筋h1 = CDbl(Buff(0))
            LB.mvar吊筋h2 = CDbl(Buff(1))
            LB.mvar吊筋b = CDbl(Buff(2))
            LB.mvar吊筋l = CDbl(Buff(3))

            For i = 0 To 3
                Buff = sr.ReadLine.Split(","c)
                LB.前壁鉄筋種別(i, 0) = CInt(Buff(0))
                LB.前壁鉄筋種別(i, 1) = CInt(Buff(1))
                LB.前壁鉄筋ピッチ(i) = CInt(Buff(2))
            Next
            For i = 0 To 2
                Buff = sr.ReadLine.Split(","c)
                LB.底版鉄筋種別(i, 0) = CInt(Buff(0))
                LB.底版鉄筋種別(i, 1) = CInt(Buff(1))
                LB.底版鉄筋ピッチ(i) = CInt(Buff(2))
            Next
            Buff = sr.ReadLine.Split(","c)
            LB.フーチング鉄筋種別(0) = CInt(Buff(0))
            LB.フーチング鉄筋種別(1) = CInt(Buff(1))
            LB.フーチング鉄筋ピッチ = CInt(Buff(2))
            For i = 0 To 1
                Buff = sr.ReadLine.Split(","c)
                LB.扶壁鉄筋種別(i, 0) = CInt(Buff(0))
                LB.扶壁鉄筋種別(i, 1) = CInt(Buff(1))
                LB.扶壁鉄筋本数(i, 0) = CInt(Buff(2))
                LB.扶壁鉄筋本数(i, 1) = CInt(Buff(3))
            Next
            For i = 0 To 1
                Buff = sr.ReadLine.Split(","c)
                LB.抜出鉄筋種別(i, 0) = CInt(Buff(0))
                LB.抜出鉄筋種別(i, 1) = CInt(Buff(1))
                LB.抜出鉄筋ピッチ(i) = CInt(Buff(2))
            Next
            ' Peek = -1 means the reader is at the end of the text, so this block and the next
            ' ones are skipped for shorter files. The 検討パターン test uses the value from the fourth
            ' line.
            If Not sr.Peek = -1 And LB.検討パターン = 2 Then
                Writer = sr.ReadLine
                LB.引波潮位名称 = Writer
                Writer = sr.ReadLine
                LB.潮位MWL = CDbl(Writer)
            End If

            If Not sr.Peek = -1 Then
                Writer = sr.ReadLine
                LB.けん引力 = CDbl(Writer)
                Writer = sr.ReadLine
                LB.けん引位置 = CDbl(Writer)
            End If

            ' Once text remains, this block reads straight through to the Kje line without further
            ' end-of-text checks.
            If Not sr.Peek = -1 Then
                Writer = sr.ReadLine
                LB.mvar吊筋k = CDbl(Writer)
                Writer = sr.ReadLine
                LB.mvar吊筋t = CDbl(Writer)
                Writer = sr.ReadLine
                LB.mvar吊筋Dptn = CDbl(Writer)
                Writer = sr.ReadLine
                LB.mvar吊筋Gb = CDbl(Writer)
                Writer = sr.ReadLine
                LB.mvar吊筋Alf = CDbl(Writer)
                Writer = sr.ReadLine
                LB.設計手法 = CInt(Writer)

                Writer = sr.ReadLine
                LB.Fck = CDbl(Writer)
                Writer = sr.ReadLine
                LB.Ec = CDbl(Writer)
                Writer = sr.ReadLine
                LB.Fyk1 = CDbl(Writer)
                Writer = sr.ReadLine
                LB.Es = CDbl(Writer)
                Writer = sr.ReadLine
                LB.Fyk2 = CDbl(Writer)
                Writer = sr.ReadLine
                ' Fck is assigned a second time here, so this line's value is the one kept.
                LB.Fck = CDbl(Writer)
                Writer = sr.ReadLine
                LB.STnm(LEnum.egkT.eコン) = Writer.Trim(""""c)
                Writer = sr.ReadLine
                LB.STnm(LEnum.egkT.e鋼) = Writer.Trim(""""c)

                Buff = sr.ReadLine.Split(","c)
                LB.GmC(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GmC(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GmC(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GmS(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GmS(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GmS(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))

                ' Before 311 the two eLt lines are absent, and eLt takes the ef values instead.
                If VerInt >= 311 Then
                    Buff = sr.ReadLine.Split(","c)
                    LB.GmC(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                    LB.GmC(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                    LB.GmC(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))
                    Buff = sr.ReadLine.Split(","c)
                    LB.GmS(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                    LB.GmS(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                    LB.GmS(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))
                Else
                    LB.GmC(LEnum.egkT.eコン, LEnum.egkB.eLt) = LB.GmC(LEnum.egkT.eコン, LEnum.egkB.ef)
                    LB.GmC(LEnum.egkT.e鋼, LEnum.egkB.eLt) = LB.GmC(LEnum.egkT.e鋼, LEnum.egkB.ef)
                    LB.GmC(LEnum.egkT.e計画, LEnum.egkB.eLt) = LB.GmC(LEnum.egkT.e計画, LEnum.egkB.ef)
                    LB.GmS(LEnum.egkT.eコン, LEnum.egkB.eLt) = LB.GmS(LEnum.egkT.eコン, LEnum.egkB.ef)
                    LB.GmS(LEnum.egkT.e鋼, LEnum.egkB.eLt) = LB.GmS(LEnum.egkT.e鋼, LEnum.egkB.ef)
                    LB.GmS(LEnum.egkT.e計画, LEnum.egkB.eLt) = LB.GmS(LEnum.egkT.e計画, LEnum.egkB.ef)
                End If

                Buff = sr.ReadLine.Split(","c)
                LB.GfD(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfD(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfD(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfD(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfD(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfD(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GfS(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfS(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfS(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfS(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfS(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfS(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GfJ(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfJ(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfJ(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfJ(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfJ(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfJ(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GfH(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfH(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfH(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfH(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfH(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfH(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GfW(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfW(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfW(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfW(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfW(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfW(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GbA(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GbA(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GbA(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GbA(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GbA(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GbA(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GbB(LEnum.egkT.eコン) = CDbl(Buff(0))
                LB.GbB(LEnum.egkT.e鋼) = CDbl(Buff(1))
                LB.GbB(LEnum.egkT.e計画) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GbC(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GbC(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GbC(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GbC(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GbC(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GbC(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GiA(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GiA(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GiA(LEnum.egkT.e計画, LEnum.egkB.ef) = Buff(2)
                Buff = sr.ReadLine.Split(","c)
                LB.GiA(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GiA(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GiA(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                For i = 0 To 3
                    Buff = sr.ReadLine.Split(","c)
                    Kja.Tk1(i, 0) = CInt(Buff(0))
                    Kja.Tk2(i, 0) = CInt(Buff(1))
                    Kja.Tpt(i, 0) = CDbl(Buff(2))
                Next
                For i = 0 To 2
                    Buff = sr.ReadLine.Split(","c)
                    Kjb.Tk1(i, 0) = CInt(Buff(0))
                    Kjb.Tk2(i, 0) = CInt(Buff(1))
                    Kjb.Tpt(i, 0) = CDbl(Buff(2))
                Next
                Buff = sr.ReadLine.Split(","c)
                Kjc.Tk1 = CInt(Buff(0))
                Kjc.Tk2 = CInt(Buff(1))
                Kjc.Tpt = CDbl(Buff(2))
                For i = 0 To 1
                    Buff = sr.ReadLine.Split(","c)
                    Kjd.Tk1(i) = CInt(Buff(0))
                    Kjd.Tk2(i) = CInt(Buff(1))
                    Kjd.Tpt1(i) = CInt(Buff(2))
                    Kjd.Tpt2(i) = CInt(Buff(3))
                Next
                Buff = sr.ReadLine.Split(","c)
                Kje.Tk1(0) = CInt(Buff(0))
                Kje.Tp1(0) = CDbl(Buff(1))
                Kje.Tk1(1) = CInt(Buff(2))
                Kje.Tp1(1) = CDbl(Buff(3))
            End If

            ' This block is present or absent as a whole. When the text has ended, the Else branch
            ' gives each of its fields a fixed default.
            If Not sr.Peek = -1 Then
                Buff = sr.ReadLine.Split(","c)
                LB.NFhk = CInt(Buff(0))
                LB.mvarFhkA = CDbl(Buff(1))
                LB.mvarFhkL = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.mvar検討扶壁(1).Iti = CDbl(Buff(0))
                If LB.mvar検討扶壁(1).Iti <> 1E-10 Then
                    LB.mvar検討扶壁(1).Flg = True
                Else
                    LB.mvar検討扶壁(1).Flg = False
                End If
                Buff = sr.ReadLine.Split(","c)
                LB.FhkBe = CInt(Buff(0))

                For i = 0 To 3
                    Buff = sr.ReadLine.Split(","c)
                    LB.前壁鉄筋種別海側(i, 0) = CInt(Buff(0))
                    LB.前壁鉄筋種別海側(i, 1) = CInt(Buff(1))
                    LB.前壁鉄筋ピッチ海側(i) = CInt(Buff(2))
                Next
                For i = 0 To 2
                    Buff = sr.ReadLine.Split(","c)
                    LB.底版鉄筋種別下側(i, 0) = CInt(Buff(0))
                    LB.底版鉄筋種別下側(i, 1) = CInt(Buff(1))
                    LB.底版鉄筋ピッチ下側(i) = CInt(Buff(2))
                Next

                Buff = sr.ReadLine.Split(","c)
                LB.扶壁鉄筋種別(2, 0) = CInt(Buff(0))
                LB.扶壁鉄筋種別(2, 1) = CInt(Buff(1))

                LB.扶壁鉄筋本数(2, 0) = CInt(Buff(2))
                LB.扶壁鉄筋本数(2, 1) = CInt(Buff(3))

                For i = 0 To 3
                    Buff = sr.ReadLine.Split(","c)
                    Kja.Tk1(i, 1) = CInt(Buff(0))
                    Kja.Tk2(i, 1) = CInt(Buff(1))
                    Kja.Tpt(i, 1) = CDbl(Buff(2))
                Next
                For i = 0 To 2
                    Buff = sr.ReadLine.Split(","c)
                    Kjb.Tk1(i, 1) = CInt(Buff(0))
                    Kjb.Tk2(i, 1) = CInt(Buff(1))
                    Kjb.Tpt(i, 1) = CDbl(Buff(2))
                Next

                Buff = sr.ReadLine.Split(","c)
                Kjd.Tk1(2) = CInt(Buff(0))
                Kjd.Tk2(2) = CInt(Buff(1))
                Kjd.Tpt1(2) = CInt(Buff(2))
                Kjd.Tpt2(2) = CInt(Buff(3))

                Buff = sr.ReadLine.Split(","c)
                LB.SwGb = CInt(Buff(0))
                LB.FGaiSw = CInt(Buff(1))

                Buff = sr.ReadLine.Split(","c)
                LB.DsSw = CInt(Buff(0))
                LB.DsLv = CDbl(Buff(1))
                LB.DsHH = CDbl(Buff(2))
                LB.DsKh = CDbl(Buff(3))

                Buff = sr.ReadLine.Split(","c)
                LB.GfK(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfK(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfK(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfK(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfK(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfK(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GfDs(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfDs(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfDs(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfDs(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfDs(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfDs(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.FcgSsw = CInt(Buff(0))

                Buff = sr.ReadLine.Split(","c)
                LB.FhkDsw = CInt(Buff(0))

                Buff = sr.ReadLine.Split(","c)
                LB.かぶり(8) = CDbl(Buff(0))
                Buff = sr.ReadLine.Split(","c)
                LB.かぶり(9) = CDbl(Buff(0))
                LB.かぶり(10) = CDbl(Buff(1))
                LB.かぶり(11) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                Kjd.Tk3(0) = CInt(Buff(0))
                Kjd.Tk3(1) = CInt(Buff(1))
                Kjd.Tk3(2) = CInt(Buff(2))
                Kjd.Tpt3(0) = CInt(Buff(3))
                Kjd.Tpt3(1) = CInt(Buff(4))
                Kjd.Tpt3(2) = CInt(Buff(5))

                Buff = sr.ReadLine.Split(","c)
                LB.扶壁鉄筋種別(0, 2) = CInt(Buff(0))
                LB.扶壁鉄筋種別(1, 2) = CInt(Buff(1))
                LB.扶壁鉄筋種別(2, 2) = CInt(Buff(2))
                LB.扶壁鉄筋本数(0, 2) = CInt(Buff(3))
                LB.扶壁鉄筋本数(1, 2) = CInt(Buff(4))
                LB.扶壁鉄筋本数(2, 2) = CInt(Buff(5))

                Buff = sr.ReadLine.Split(","c)
                LB.GfF(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfF(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfF(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfF(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfF(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfF(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.単重(5) = CDbl(Buff(0))
                LB.GnTei = CInt(Buff(1))

                ' A file may hold the block above and end before TeiSt. In that case TeiSt, 示方Sw
                ' and 吊筋Gc keep their values after Syokika, and the Else defaults for Clim through
                ' D0 are not applied either.
                If Not sr.Peek = -1 Then
                    Buff = sr.ReadLine.Split(","c)
                    LB.TeiSt = CInt(Buff(0))
                    Buff = sr.ReadLine.Split(","c)
                    LB.示方Sw = CInt(Buff(0))
                    ' Six lines are discarded, matching the six lines of fixed numbers that
                    ' Write_DFile writes here; Clim through D0 are not set from them.
                    Writer = sr.ReadLine
                    Writer = sr.ReadLine
                    Writer = sr.ReadLine
                    Writer = sr.ReadLine
                    Writer = sr.ReadLine
                    Writer = sr.ReadLine

                    Buff = sr.ReadLine.Split(","c)
                    LB.mvar吊筋Gc = CInt(Buff(0))
                End If
            Else
                ' Defaults for a file that ends after the Kje line. The 1E-10 in mvar検討扶壁(1).Iti
                ' goes with Flg False, matching the 1E-10 test applied when the value is read.
                LB.NFhk = 0
                LB.mvarFhkA = 0.0000000001
                LB.mvarFhkL = 0.0000000001
                LB.mvar検討扶壁(1).Iti = 0.0000000001
                LB.mvar検討扶壁(1).Flg = False
                LB.FhkBe = 1

                For i = 0 To 3
                    LB.前壁鉄筋種別海側(i, 0) = 0
                    LB.前壁鉄筋種別海側(i, 1) = 0
                    LB.前壁鉄筋ピッチ海側(i) = 0
                Next
                For i = 0 To 2
                    LB.底版鉄筋種別下側(i, 0) = 0
                    LB.底版鉄筋種別下側(i, 1) = 0
                    LB.底版鉄筋ピッチ下側(i) = 0
                Next

                LB.扶壁鉄筋種別(2, 0) = 0
                LB.扶壁鉄筋種別(2, 1) = 0

                LB.扶壁鉄筋本数(2, 0) = 0
                LB.扶壁鉄筋本数(2, 1) = 0

                For i = 0 To 3
                    Kja.Tk1(i, 1) = 0
                    Kja.Tk2(i, 1) = 0
                    Kja.Tpt(i, 1) = 0.0#
                Next
                For i = 0 To 2
                    Kjb.Tk1(i, 1) = 0
                    Kjb.Tk2(i, 1) = 0
                    Kjb.Tpt(i, 1) = 0.0#
                Next

                Kjd.Tk1(2) = 0
                Kjd.Tk2(2) = 0
                Kjd.Tpt1(2) = 0
                Kjd.Tpt2(2) = 0

                LB.SwGb = 0
                LB.FGaiSw = 0

                LB.DsSw = 0
                LB.DsLv = 0.0#
                LB.DsHH = 0.0#
                LB.DsKh = 0.1#

                LB.GfK(LEnum.egkT.eコン, LEnum.egkB.ef) = 1.2#
                LB.GfK(LEnum.egkT.e鋼, LEnum.egkB.ef) = 1.0#
                LB.GfK(LEnum.egkT.e計画, LEnum.egkB.ef) = 1.0#
                LB.GfK(LEnum.egkT.eコン, LEnum.egkB.eLt) = 1.0#
                LB.GfK(LEnum.egkT.e鋼, LEnum.egkB.eLt) = 1.0#
                LB.GfK(LEnum.egkT.e計画, LEnum.egkB.eLt) = 1.0#

                LB.GfDs(LEnum.egkT.eコン, LEnum.egkB.ef) = 1.0#
                LB.GfDs(LEnum.egkT.e鋼, LEnum.egkB.ef) = 1.0#
                LB.GfDs(LEnum.egkT.e計画, LEnum.egkB.ef) = 1.0#
                LB.GfDs(LEnum.egkT.eコン, LEnum.egkB.eLt) = 1.0#
                LB.GfDs(LEnum.egkT.e鋼, LEnum.egkB.eLt) = 1.0#
                LB.GfDs(LEnum.egkT.e計画, LEnum.egkB.eLt) = 1.0#

                LB.FcgSsw = 0
                LB.FhkDsw = 0

                LB.かぶり(9) = 7.0#

                LB.TeiSt = 0

                LB.示方Sw = 1
                LB.Clim = 1.2#
                LB.Gcl = 1.3#
                LB.C0(LEnum.egkJi.e1次常) = 0.0#
                LB.C0(LEnum.egkJi.e2次常) = 9.0#
                LB.C0(LEnum.egkJi.e1次地) = 0.0#
                LB.C0(LEnum.egkJi.e2次地) = 9.0#
                LB.C0(LEnum.egkJi.e3次地) = 9.0#
                LB.C0(LEnum.egkJi.e2次引) = 0.0#
                LB.T_ = 30.0#
                LB.Dk = 0.1
                LB.D0 = 200.0#

                LB.mvar吊筋Gc = 1

            End If
            ' From here each group is read by version alone, not by Peek, so a file that claims a
            ' version must contain every line up to its gate.
            If VerInt >= 303 Then
                Buff = sr.ReadLine.Split(","c)
                LB.丸めSw = CInt(Buff(0))

                If VerInt >= 309 Then
                    Buff = sr.ReadLine.Split(","c)
                    LB.底版前壁摩擦力常時 = CDbl(Buff(0))
                    LB.底版前壁摩擦力地震 = CDbl(Buff(1))
                    LB.底版背面土圧常時 = CDbl(Buff(2))
                    LB.底版背面土圧地震 = CDbl(Buff(3))

                Else
                    ' Versions 303 to 308 have three fields. The third is 底版背面土圧地震, and 底版背面土圧常時
                    ' keeps its value.
                    Buff = sr.ReadLine.Split(","c)
                    LB.底版前壁摩擦力常時 = CDbl(Buff(0))
                    LB.底版前壁摩擦力地震 = CDbl(Buff(1))
                    LB.底版背面土圧地震 = CDbl(Buff(2))
                End If

                Buff = sr.ReadLine.Split(","c)
                LB.mvar吊筋γf = CDbl(Buff(0))
                Buff = sr.ReadLine.Split(","c)
                LB.mvar吊筋γi = CDbl(Buff(0))

                Buff = sr.ReadLine.Split(","c)
                LB.GfDv(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfDv(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfDv(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfDv(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfDv(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfDv(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))

                Buff = sr.ReadLine.Split(","c)
                LB.GfDf(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfDf(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfDf(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfDf(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfDf(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfDf(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))
            End If

            If VerInt >= 304 Then
                Buff = sr.ReadLine.Split(","c)
                LB.K2007Sw = CInt(Buff(0))
            Else
                LB.K2007Sw = 0
            End If

            If VerInt >= 305 Then
                Buff = sr.ReadLine.Split(","c)
                LB.土圧B層 = CBool(Buff(0).Replace("#", ""))
                LB.土圧C層 = CBool(Buff(1).Replace("#", ""))
                Buff = sr.ReadLine.Split(","c)
                LB.mvar形状標高(LEnum.egkH.e土圧B層上端) = CDbl(Buff(0))
                LB.mvar形状標高(LEnum.egkH.e土圧C層上端) = CDbl(Buff(1))

                Buff = sr.ReadLine.Split(","c)
                LB.単重(6) = CDbl(Buff(0))
                LB.単重(7) = CDbl(Buff(1))
                LB.単重(8) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.単重(9) = CDbl(Buff(0))
                LB.単重(10) = CDbl(Buff(1))
                LB.単重(11) = CDbl(Buff(2))
            Else

                LB.土圧B層 = False
                LB.土圧C層 = False

                ' Before 305 the B and C layers are off, their top elevations are set to the つま先
                ' elevation, and 単重 6 to 8 and 9 to 11 each repeat 単重 3 to 5.
                LB.mvar形状標高(LEnum.egkH.e土圧B層上端) = LB.mvar形状標高(LEnum.egkH.eつま先)
                LB.mvar形状標高(LEnum.egkH.e土圧C層上端) = LB.mvar形状標高(LEnum.egkH.eつま先)

                LB.単重(6) = LB.単重(3)
                LB.単重(7) = LB.単重(4)
                LB.単重(8) = LB.単重(5)

                LB.単重(9) = LB.単重(3)
                LB.単重(10) = LB.単重(4)
                LB.単重(11) = LB.単重(5)
            End If

            If VerInt >= 306 Then
                Buff = sr.ReadLine.Split(","c)
                LB.吊筋降伏強度Sw = CInt(Buff(0))
            Else
                ' Before 306 the switch is 1. The 307 and 308 gates have no Else, so 扶壁二枚単純ばりSw
                ' and Wlim keep Syokika's values in older files.
                LB.吊筋降伏強度Sw = 1
            End If

            If VerInt >= 307 Then
                Buff = sr.ReadLine.Split(","c)
                LB.扶壁二枚単純ばりSw = CInt(Buff(0))
            End If

            If VerInt >= 308 Then
                Buff = sr.ReadLine.Split(","c)
                LB.Wlim(EnumWlim.Max) = CDbl(Buff(0))
                LB.Wlim(EnumWlim.Min) = CDbl(Buff(1))
            End If

            If VerInt >= 310 Then
                Buff = sr.ReadLine.Split(","c)
                LB.揚圧力考慮G = CBool(Buff(0).Replace("#", ""))
                LB.mvar荷重揚圧力強度G = CDbl(Buff(1))
                LB.mvar荷重揚圧力距離G = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfPu(LEnum.egkT.eコン, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfPu(LEnum.egkT.e鋼, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfPu(LEnum.egkT.e計画, LEnum.egkB.ef) = CDbl(Buff(2))
                Buff = sr.ReadLine.Split(","c)
                LB.GfPu(LEnum.egkT.eコン, LEnum.egkB.eLt) = CDbl(Buff(0))
                LB.GfPu(LEnum.egkT.e鋼, LEnum.egkB.eLt) = CDbl(Buff(1))
                LB.GfPu(LEnum.egkT.e計画, LEnum.egkB.eLt) = CDbl(Buff(2))
            End If
            If VerInt >= 313 Then
                Buff = sr.ReadLine.Split(","c)
                LB.EFai(egjEFai.e演算値) = CDbl(Buff(0))
                LB.EFai(egjEFai.eコン) = CDbl(Buff(1))
                LB.EFai(egjEFai.e鉄筋) = CDbl(Buff(2))
            Else
                ' Before 313 all three EFai values are 0, and before 314 fudsw is 1.
                LB.EFai(egjEFai.e演算値) = 0
                LB.EFai(egjEFai.eコン) = 0
                LB.EFai(egjEFai.e鉄筋) = 0
            End If

            If VerInt >= 314 Then
                Buff = sr.ReadLine.Split(","c)
                LB.fudsw = CInt(Buff(0))
            Else
                LB.fudsw = 1
            End If

            If VerInt >= 501 Then                       '許容応力度を扶壁注意部ケースのデータ追加
                Buff = sr.ReadLine.Split(","c)
                LB.GfD(3, LEnum.egkB.ef) = CDbl(Buff(0))
                LB.GfS(3, LEnum.egkB.ef) = CDbl(Buff(1))
                LB.GfJ(3, LEnum.egkB.ef) = CDbl(Buff(2))
                LB.GfH(3, LEnum.egkB.ef) = CDbl(Buff(3))
                LB.GfW(3, LEnum.egkB.ef) = CDbl(Buff(4))
                LB.GfK(3, LEnum.egkB.ef) = CDbl(Buff(5))
                LB.GfDs(3, LEnum.egkB.ef) = CDbl(Buff(6))
                LB.GfF(3, LEnum.egkB.ef) = CDbl(Buff(7))
                LB.GfDv(3, LEnum.egkB.ef) = CDbl(Buff(8))
                LB.GfDf(3, LEnum.egkB.ef) = CDbl(Buff(9))
                LB.GfPu(3, LEnum.egkB.ef) = CDbl(Buff(10))
            End If
            If VerInt >= 502 Then
                Buff = sr.ReadLine.Split(","c)
                LB.有効かぶりSw = CInt(Buff(0))
                Buff = sr.ReadLine.Split(","c)
                LB.有効かぶり(0) = CDbl(Buff(0))
                LB.有効かぶり(1) = CDbl(Buff(1))
                Buff = sr.ReadLine.Split(","c)
                LB.有効かぶり(2) = CDbl(Buff(0))
                LB.有効かぶり(3) = CDbl(Buff(1))
                Buff = sr.ReadLine.Split(","c)
                LB.有効かぶり(4) = CDbl(Buff(0))
                LB.有効かぶり(5) = CDbl(Buff(1))
            End If

            If VerInt >= 503 Then
                Buff = sr.ReadLine.Split(","c)
                LB.DeepBeamSw = CInt(Buff(0))
            End If

            If 504 <= VerInt Then
                Buff = sr.ReadLine.Split(","c)
                LB.Fu補強筋.Kin = CInt(Buff(0))
                LB.Fu補強筋.S = CDbl(Buff(1))
                LB.Fu補強筋.αs = CDbl(Buff(2))
                LB.Fu補強筋.Hon = CDbl(Buff(3))
                ' Aw is never stored. It is 公称断面積 for Kin times Hon times 100, so an area of 2.0
                ' with Hon 4 gives 800.
                LB.Fu補強筋.Aw = MdlTypedef1.公称断面積(LB.Fu補強筋.Kin) * LB.Fu補強筋.Hon * 100
            End If

            sr.Close()
            End Using

        Catch ex As Exception
            ' A file that ends early or holds a bad value has reset LB part way, so it returns 1.
            MsgBox(DataFileName & "を開けません。", MsgBoxStyle.Critical, "読み込みエラー")
            Return 1
        End Try

        ' SI_Conv runs only after a successful read and only when VerInt is below 300. Examples
        ' are 100 for an older-layout field below 10, or 0 when the packed field was 4000 or more.
        If VerInt < 300 Then
            Call LB.SI_Conv()
        End If
        ' 0 tells Open_DFile that the read succeeded.
        Read_DFile = 0
    End Function

    ''' <summary>
    ''' Imports gravity quay-wall (.KL2) data into LB. Syokika (LB.ini) runs after the existence
    ''' check, so a missing file leaves LB untouched; the -1 then comes back as the string "-1".
    ''' </summary>
    Public Function Read_DFile2(ByVal DataFileName As String) As String
        ' The .KL2 layout is read strictly by position, in counted row groups. Values it lacks
        ' keep what Syokika set, and 引波時 data absent from it are copied from 地震時.
        If Not File.Exists(DataFileName) Then
            MsgBox(DataFileName & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Return -1
        End If
        Call Syokika()

        '前回入力を開く
        Try
            Using sr As New System.IO.StreamReader(DataFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            Dim Str As String
            Dim myArray() As String
            Dim num As Integer, num2 As Integer, num3 As Integer
            Dim i As Integer, j As Integer
            Dim Flg As Integer
            Dim k As Integer
            Dim kk As Double
            Dim Buff() As Double
            Dim Buff2() As Double

            Str = sr.ReadLine()
            LB.業務名称 = Str

            ' The stored standard number is one higher than 設計基準仕様: a stored 2 gives 1.
            LB.設計基準仕様 = CInt(sr.ReadLine) - 1

            myArray = sr.ReadLine.Split(","c)
            LB.mvar形状標高(LEnum.egkH.e躯体頂面) = CDbl(myArray(0))
            LB.mvar形状標高(LEnum.egkH.eつま先) = CDbl(myArray(1))
            LB.mvar形状標高(LEnum.egkH.e底版下面) = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.潮位(LEnum.egkH.eAJ) = CDbl(myArray(0))
            LB.潮位(LEnum.egkH.eHWL) = CDbl(myArray(1))
            LB.潮位(LEnum.egkH.eMWL) = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.上載荷重(LEnum.egkE.e車両) = CDbl(myArray(0))
            LB.上載荷重(LEnum.egkE.e鉄道) = CDbl(myArray(1))
            LB.上載荷重(LEnum.egkE.e上なし) = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            ' These three values fill 単重 2 to 4, not 0 to 2 as at the start of an .LB2 weight
            ' line.
            LB.単重(2) = CDbl(myArray(0))
            LB.単重(3) = CDbl(myArray(1))
            LB.単重(4) = CDbl(myArray(2))

            num = CInt(sr.ReadLine)
            ' Shape codes map 3 to 2, 1 to 1, and anything else to 0.
            If num = 3 Then     'ＴＢ形
                LB.形状種類 = 2
            ElseIf num = 1 Then '背後開放式
                LB.形状種類 = 1
            Else                'その他
                LB.形状種類 = 0
            End If

            myArray = sr.ReadLine.Split(","c)
            ' Dimensions come in a different order from .LB2: 底版奥行, 全高さ, 全巾, then 前壁厚, 底版厚, 扶壁厚,
            ' then 扶壁頂長, 扶壁背高, ハンチ厚.
            LB.mvar寸法底版奥行 = CDbl(myArray(0))
            LB.mvar寸法全高さ = CDbl(myArray(1))
            LB.mvar寸法全巾 = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.mvar寸法前壁厚 = CDbl(myArray(0))
            LB.mvar寸法底版厚 = CDbl(myArray(1))
            LB.mvar寸法扶壁厚 = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.mvar寸法扶壁頂長 = CDbl(myArray(0))
            LB.mvar寸法扶壁背高 = CDbl(myArray(1))
            LB.mvar寸法ハンチ厚 = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.mvar寸法フーチング長 = CDbl(myArray(0))
            LB.mvar寸法フーチング厚 = CDbl(myArray(1))
            LB.mvar寸法フーチングハンチ = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.mvar寸法前壁水平距離 = CDbl(myArray(0))
            LB.mvar寸法前壁鉛直部高 = CDbl(myArray(1))

            ' num is the number of 常時 and 地震時 earth-pressure rows, each holding DL, 常時 P and 地震時
            ' P; the 地震時 DL repeats the 常時 DL.
            num = CInt(sr.ReadLine)

            ' With nine or more rows the message is shown, and the rows are still read and
            ' discarded so that the following lines stay aligned. The count then falls back to 2.
            If num >= 9 Then
                MsgBox("土層数の制限(4)を超えたため、土圧が正しく読み込めませんでした｡ ")

                num3 = num - 1
                For num2 = 0 To num3
                    myArray = sr.ReadLine.Split(","c)
                    kk = CDbl(myArray(0))
                    kk = CDbl(myArray(1))
                    kk = CDbl(myArray(2))
                Next

            Else

                For num2 = 0 To num - 1
                    myArray = sr.ReadLine.Split(","c)
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept常時).DL = CDbl(myArray(0))
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept地震時).DL = LB.mvar荷重土圧(num2, LEnum.egkPT.ept常時).DL
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept常時).P = CDbl(myArray(1))
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept地震時).P = CDbl(myArray(2))
                Next

            End If
            ' Zero rows, or nine or more, give a count of 2, and 地震時 always takes the 常時 count.
            ' Five rows keep a count of 5, which the change-point mapping below turns into 2.
            LB.荷重土圧数(LEnum.egkPT.ept常時) = num
            If num = 0 Then
                LB.荷重土圧数(LEnum.egkPT.ept常時) = 2
            End If
            If num >= 9 Then
                LB.荷重土圧数(LEnum.egkPT.ept常時) = 2
            End If

            LB.荷重土圧数(LEnum.egkPT.ept地震時) = LB.荷重土圧数(LEnum.egkPT.ept常時)

            ' The 引波時 rows hold only DL and P, with the same read-and-discard for nine or more.
            num = CInt(sr.ReadLine)
            If num >= 9 Then

                num3 = num - 1
                For num2 = 0 To num3
                    myArray = sr.ReadLine.Split(","c)
                    kk = CDbl(myArray(0))
                    kk = CDbl(myArray(1))
                    kk = CDbl(myArray(2))
                Next

            Else
                For num2 = 0 To num - 1
                    myArray = sr.ReadLine.Split(","c)
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept引波時).DL = CDbl(myArray(0))
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept引波時).P = CDbl(myArray(1))
                Next

            End If

            LB.荷重土圧数(LEnum.egkPT.ept引波時) = num
            If num = 0 Then
                LB.荷重土圧数(LEnum.egkPT.ept引波時) = 2
            End If
            If num >= 9 Then
                LB.荷重土圧数(LEnum.egkPT.ept引波時) = 2
            End If

            ' With no 引波時 rows, 引波時 copies the 地震時 count and rows, and k = 0 records this so that
            ' the 引波時 residual water pressure is copied later as well.
            If num = 0 Then
                LB.荷重土圧数(LEnum.egkPT.ept引波時) = LB.荷重土圧数(LEnum.egkPT.ept地震時)

                num3 = LB.荷重土圧数(LEnum.egkPT.ept引波時) - 1
                For num2 = 0 To num3
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept引波時).DL = LB.mvar荷重土圧(num2, LEnum.egkPT.ept地震時).DL
                    LB.mvar荷重土圧(num2, LEnum.egkPT.ept引波時).P = LB.mvar荷重土圧(num2, LEnum.egkPT.ept地震時).P
                Next
                k = 0
            Else
                k = 1
            End If

            ' A DL equal to the one in the row above is replaced by 1.0E-10; two rows with DL 3.5
            ' leave the second at 1.0E-10.
            For num = 1 To LB.土圧荷重変化点数(LEnum.egkPT.ept常時) - 1
                If LB.mvar荷重土圧(num, LEnum.egkPT.ept常時).DL = LB.mvar荷重土圧(num - 1, LEnum.egkPT.ept常時).DL Then
                    LB.mvar荷重土圧(num, LEnum.egkPT.ept常時).DL = 1.0E-10
                End If
            Next num
            For num = 1 To LB.土圧荷重変化点数(LEnum.egkPT.ept地震時) - 1
                If LB.mvar荷重土圧(num, LEnum.egkPT.ept地震時).DL = LB.mvar荷重土圧(num - 1, LEnum.egkPT.ept地震時).DL Then
                    LB.mvar荷重土圧(num, LEnum.egkPT.ept地震時).DL = 1.0E-10
                End If
            Next num
            For num = 1 To LB.土圧荷重変化点数(LEnum.egkPT.ept引波時) - 1
                If LB.mvar荷重土圧(num, LEnum.egkPT.ept引波時).DL = LB.mvar荷重土圧(num - 1, LEnum.egkPT.ept引波時).DL Then
                    LB.mvar荷重土圧(num, LEnum.egkPT.ept引波時).DL = 1.0E-10
                End If
            Next num

            ' Same mapping as in Read_DFile: 2, 4, 6 and 8 rows give 2, 3, 4 and 5 change points,
            ' and any other count gives 2.
            For num = LEnum.egkPT.ept常時 To LEnum.egkPT.ept引波時
                If LB.荷重土圧数(num) = 2 Then
                    LB.土圧荷重変化点数(num) = 2
                ElseIf LB.荷重土圧数(num) = 4 Then
                    LB.土圧荷重変化点数(num) = 3
                ElseIf LB.荷重土圧数(num) = 6 Then
                    LB.土圧荷重変化点数(num) = 4
                ElseIf LB.荷重土圧数(num) = 8 Then
                    LB.土圧荷重変化点数(num) = 5
                Else
                    LB.土圧荷重変化点数(num) = 2
                End If
            Next

            ' Counted residual-pressure rows of DL and P. The first row fills entry (常時, 0) and
            ' the second fills (地震時, 0). Each later row replaces the second only when its P is
            ' more than 0.0001 above the one held, so the row with the largest P is kept, the
            ' earliest among near-ties. P values 0, 2, 3, 3.00005 keep the third row. At least two
            ' rows are needed, since Buff(1) is read.
            num = CInt(sr.ReadLine)

            If num > 0 Then
                ReDim Buff(num - 1)
                ReDim Buff2(num - 1)

                num3 = num - 1
                For num2 = 0 To num3
                    myArray = sr.ReadLine.Split(","c)
                    Buff(num2) = CDbl(myArray(0))
                    Buff2(num2) = CDbl(myArray(1))
                Next

                LB.mvar荷重残留水圧(LEnum.egkPT.ept常時, 0).DL = Buff(0)
                LB.mvar荷重残留水圧(LEnum.egkPT.ept常時, 0).P = Buff2(0)
                LB.mvar荷重残留水圧(LEnum.egkPT.ept地震時, 0).DL = Buff(1)
                LB.mvar荷重残留水圧(LEnum.egkPT.ept地震時, 0).P = Buff2(1)
                For num3 = 2 To num - 1
                    If LB.mvar荷重残留水圧(LEnum.egkPT.ept地震時, 0).P + 0.0001 < Buff2(num3) Then
                        LB.mvar荷重残留水圧(LEnum.egkPT.ept地震時, 0).DL = Buff(num3)
                        LB.mvar荷重残留水圧(LEnum.egkPT.ept地震時, 0).P = Buff2(num3)
                    End If
                Next num3
                ' Column 1 then copies column 0 for both entries.
                For i = LEnum.egkPT.ept常時 To LEnum.egkPT.ept地震時
                    LB.mvar荷重残留水圧(i, 1).DL = LB.mvar荷重残留水圧(i, 0).DL
                    LB.mvar荷重残留水圧(i, 1).P = LB.mvar荷重残留水圧(i, 0).P
                Next i
            End If

            Flg = 0
            num2 = 0
            ' The 引波時 residual rows follow the same pattern, filling entries (0, 引波時) and (1,
            ' 引波時).
            num = CInt(sr.ReadLine)

            If num > 0 Then
                ReDim Buff(num - 1)
                ReDim Buff2(num - 1)

                num3 = num - 1
                For num2 = 0 To num3
                    myArray = sr.ReadLine.Split(","c)
                    Buff(num2) = CDbl(myArray(0))
                    Buff2(num2) = CDbl(myArray(1))
                Next

                LB.mvar荷重残留水圧(0, LEnum.egkPT.ept引波時).DL = Buff(0)
                LB.mvar荷重残留水圧(0, LEnum.egkPT.ept引波時).P = Buff2(0)
                LB.mvar荷重残留水圧(1, LEnum.egkPT.ept引波時).DL = Buff(1)
                LB.mvar荷重残留水圧(1, LEnum.egkPT.ept引波時).P = Buff2(1)
                For num3 = 2 To num - 1
                    If LB.mvar荷重残留水圧(1, LEnum.egkPT.ept引波時).P + 0.0001 < Buff2(num3) Then
                        LB.mvar荷重残留水圧(1, LEnum.egkPT.ept引波時).DL = Buff(num3)
                        LB.mvar荷重残留水圧(1, LEnum.egkPT.ept引波時).P = Buff2(num3)
                    End If
                Next num3
            End If

            ' k is 0 only when no 引波時 earth-pressure rows were read. In that case the 引波時 residual
            ' entries copy column 0.
            If k = 0 Then
                For i = LEnum.egkPT.ept常時 To LEnum.egkPT.ept地震時
                    LB.mvar荷重残留水圧(i, LEnum.egkPT.ept引波時).DL = LB.mvar荷重残留水圧(i, 0).DL
                    LB.mvar荷重残留水圧(i, LEnum.egkPT.ept引波時).P = LB.mvar荷重残留水圧(i, 0).P
                Next
            End If

            ' These lines are transposed relative to .LB2: here each line is one load case across
            ' 底版前面, つま先 and 底版背面.
            myArray = sr.ReadLine.Split(","c)
            LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).常時 = CDbl(myArray(0))
            LB.mvar荷重地盤反力(LEnum.egkF.eつま先).常時 = CDbl(myArray(1))
            LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).常時 = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).地震時 = CDbl(myArray(0))
            LB.mvar荷重地盤反力(LEnum.egkF.eつま先).地震時 = CDbl(myArray(1))
            LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).地震時 = CDbl(myArray(2))
            myArray = sr.ReadLine.Split(","c)
            LB.mvar荷重地盤反力(LEnum.egkF.e底版前面).引波時 = CDbl(myArray(0))
            LB.mvar荷重地盤反力(LEnum.egkF.eつま先).引波時 = CDbl(myArray(1))
            LB.mvar荷重地盤反力(LEnum.egkF.e底版背面).引波時 = CDbl(myArray(2))

            ' A counted list of 引波圧 rows, each holding DL and P.
            num = CInt(sr.ReadLine)

            num3 = num - 1
            For num2 = 0 To num3
                myArray = sr.ReadLine.Split(","c)
                LB.mvar荷重引波圧(num2).DL = CDbl(myArray(0))
                LB.mvar荷重引波圧(num2).P = CDbl(myArray(1))
            Next num2

            ' A nonzero flag turns 揚圧力考慮 on, and only then does a line of 強度 and 距離 follow.
            num = CInt(sr.ReadLine)
            LB.揚圧力考慮 = IIf(num <> 0, True, False)

            If LB.揚圧力考慮 Then
                myArray = sr.ReadLine.Split(","c)
                LB.mvar荷重揚圧力強度 = CDbl(myArray(0))
                LB.mvar荷重揚圧力距離 = CDbl(myArray(1))
            End If

            myArray = sr.ReadLine.Split(","c)
            num = CInt(myArray(0))
            LB.残留水圧考慮 = IIf(num <> 0, True, False)

            num = CInt(myArray(1))

            LB.引波潮位名称 = sr.ReadLine

            LB.潮位MWL = CDbl(sr.ReadLine)

            ' An optional last line. A value of 1 clears NFhk, FhkL and FhkA. Any other value sets
            ' NFhk to 1, reads FhkL from the next line, and sets FhkA to half of 全巾 minus FhkL: 全巾
            ' 10 and FhkL 4 give 3. With no line left, the same values as for 1 are set.
            If Not sr.Peek = -1 Then
                num = CInt(sr.ReadLine)
                If num = 1 Then
                    LB.NFhk = 0

                    LB.mvarFhkL = 0.0#
                    LB.mvarFhkA = 0.0#
                Else
                    LB.NFhk = 1
                    LB.mvarFhkL = CDbl(sr.ReadLine)
                    LB.mvarFhkA = (LB.mvar寸法全巾 - LB.mvarFhkL) / 2
                End If
            Else
                LB.NFhk = 0
                LB.mvarFhkL = 0.0#
                LB.mvarFhkA = 0.0#
            End If
            End Using


        Catch ex As Exception
            ' As in Read_DFile, a file it cannot read gives its message, and LB gets back the open
            ' document from its baseline before "-1" is returned.
            MsgBox(DataFileName & "を開けません。", MsgBoxStyle.Critical, "読み込みエラー")
            Read_DFile(APPPATH & "/DataFileA.LB2")
            Return "-1"
        End Try

        ' Both LB flags are cleared only after a successful import.
        LB.mvarDataModifyFlag = False
        LB.mvarPrintCreateFlag = False
        ' The returned name is the .KL2 path with ".LB2" appended, and Open_DFile splits it into
        ' DATAPATH and DATAFILE.
        DataFileName = DataFileName & ".LB2"
        Read_DFile2 = DataFileName

    End Function

    ''' <summary>
    ''' Writes LB over the open file named by DATAPATH and DATAFILE, or hands an untitled document
    ''' to SaveAs_DFile and returns that function's result. After a write, the saved file replaces
    ''' the baseline DataFileA.LB2 and DataFlg is reset, so SaveCheck sees no change until the data
    ''' changes again.
    ''' </summary>
    Public Function File_Save() As Integer
        File_Save = 0
        Dim RFileName As String
        Dim ret As Integer
        ' The document counts as untitled exactly when the window title ends in " - 無題".
        ' Open_DFile and SaveAs_DFile replace that ending with the file name.
        If frmMain.Text = My.Application.Info.Title & " Ver." & SYSTEMVER & " - 無題" Then
            RFileName = ""
            File_Save = SaveAs_DFile()
            Exit Function
        Else
            RFileName = DATAFILE
        End If

        If Not RFileName = "" Then
            ' SetBlockInfo runs before Write_DFile, as it does in SaveAs_DFile and SaveCheck, so
            ' the text written here matches what SaveCheck compares.
            frmMain.SetBlockInfo()
            RFileName = DATAPATH & RFileName
            If Write_DFile(RFileName) = -1 Then Return -1
            File_Save = -1
            'ファイル名の編集
            Call GetFilePath(RFileName, DATAPATH, DATAFILE)

            ' File.Copy without an overwrite flag throws when the target exists, so the old
            ' baseline is deleted first. The copy holds Write_DFile output, just like the baseline
            ' Open_DFile writes.
            If File.Exists(APPPATH & "/DataFileA.LB2") Then
                Kill(APPPATH & "/DataFileA.LB2")
            End If
            File.Copy(RFileName, APPPATH & "/DataFileA.LB2")
            ' DataFlg 0 marks the data as matching the baseline.
            DataFlg = 0
        Else
            File_Save = -1
        End If
    End Function

    ''' <summary>
    ''' Shows the save dialog with FileName proposed, and returns the chosen path, or "" when
    ''' cancelled. OverwritePrompt is off; SaveAs_DFile asks about an existing file itself.
    ''' AddExtension with DefaultExt ".LB2" appends the extension when none is typed.
    ''' </summary>
    Public Function GetDFileName(ByVal FileName As String)
        With frmMain.SaveFileDialog1
            .Title = "名前を付けて保存"
            .AddExtension = True
            .DefaultExt = ".LB2"
            .FileName = FileName
            .Filter = My.Application.Info.Title & "(*.LB2)|*.LB2"
            .InitialDirectory = DATAPATH
            .OverwritePrompt = False
            If frmMain.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                GetDFileName = frmMain.SaveFileDialog1.FileName
            Else
                GetDFileName = ""

            End If
        End With
    End Function

    ''' <summary>
    ''' Asks for a name, confirms overwriting, writes LB, and adopts the new name as the open
    ''' document: recent list, DATAPATH, DATAFILE, title and baseline. Returns 0 after a write, and
    ''' -1 on cancel or on a failed write.
    ''' </summary>
    Public Function SaveAs_DFile() As Integer
        Dim RFileName As String
        Dim ret As Integer

        ' An untitled document proposes 無題.LB2. Otherwise it proposes the current DATAFILE, which
        ' carries no folder, so the dialog's InitialDirectory supplies DATAPATH.
        If frmMain.Text = My.Application.Info.Title & " Ver." & SYSTEMVER & " - 無題" Then
            RFileName = "無題.LB2"
        Else
            RFileName = DATAFILE
        End If
' Each pass through this label shows the dialog again, until a name is accepted or the user
' cancels.
REP:
        RFileName = GetDFileName(RFileName)

        If RFileName = "" Then
            SaveAs_DFile = -1
            Exit Function
        End If
        If File.Exists(RFileName) Then
            ' vbOKCancel Or vbAbortRetryIgnore is 1 Or 2 = 3, the Yes/No/Cancel button set, which
            ' is why the answer is tested against vbYes and vbNo. The shown name drops the last
            ' four characters: "C:\d\wall.LB2" shows "C:\d\wall".
            ret = MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", _
                        vbOKCancel Or vbAbortRetryIgnore Or vbCritical Or vbQuestion, "CHECK")
            If ret = vbYes Then
                ret = 1
            ElseIf ret = vbNo Then
                ' No goes back to the dialog, proposing the chosen path without its last four
                ' characters, for example "C:\d\wall".
                RFileName = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                ret = 0
            Else
                ' Cancel, or any other answer, ends without writing.
                SaveAs_DFile = -1
                Exit Function
            End If
        Else
            ret = 1
        End If

        If ret = 0 Then GoTo REP

        If Not RFileName = "" Then
            frmMain.SetBlockInfo()
            If Write_DFile(RFileName) = -1 Then Return -1
            SaveAs_DFile = 0
            ' Unlike File_Save, a save under a new name also moves it to the top of the recent
            ' list and into the title.
            Call UpdateFileMenu(RFileName)
            Call GetFilePath(RFileName, DATAPATH, DATAFILE)
            frmMain.Text = My.Application.Info.Title & " Ver." & SYSTEMVER & " - " & Path.GetFileNameWithoutExtension(DATAFILE)

            If File.Exists(APPPATH & "/DataFileA.LB2") Then
                Kill(APPPATH & "/DataFileA.LB2")
            End If
            File.Copy(RFileName, APPPATH & "/DataFileA.LB2")
            DataFlg = 0
        Else
            SaveAs_DFile = -1
        End If
    End Function

    ''' <summary>
    ''' Decides whether the current data differs from the baseline. After SetBlockInfo it writes LB
    ''' to DataFileB.LB2 and compares that with DataFileA.LB2, and DataFlg keeps the result. It
    ''' returns 0 when nothing changed and 2 for Cancel. No gives 1, and Yes gives 1 when File_Save
    ''' returned 0, otherwise 0.
    ''' </summary>
    Public Function SaveCheck()
        Dim FF As String, ret As Integer

        frmMain.SetBlockInfo()
        ' Write_DFile produced both files, so identical data gives identical text, and File比較 can
        ' compare them as plain strings.
        Call Write_DFile(APPPATH & "/DataFileB.LB2")
        DataFlg = File比較(APPPATH & "/DataFileA.LB2", APPPATH & "/DataFileB.LB2")
        If DataFlg = 1 Then
            ' Same Yes/No/Cancel button set as in SaveAs_DFile.
            ret = MsgBox("データは更新されています。保存しますか？", vbOKCancel Or vbAbortRetryIgnore Or vbCritical Or vbQuestion, "保存確認")
            If ret = vbYes Then
                If File_Save() = 0 Then
                    SaveCheck = 1
                Else
                    SaveCheck = 0
                End If
            ElseIf ret = vbNo Then
                SaveCheck = 1
            Else
                SaveCheck = 2
            End If
        Else
            SaveCheck = 0
        End If
    End Function

    ''' <summary>
    ''' Sets three global switches, Kaburi_Max and LB.SdGsw to defaults, then overrides the switches
    ''' and Kaburi_Max from Option.dat when that file exists in APPPATH. The working drive and
    ''' folder change to APPPATH first, so the relative name "Option.dat" is looked up there, and
    ''' they stay changed afterwards.
    ''' </summary>
    Public Function Read_OptionDat()
        ChDrive(APPPATH)
        ChDir(APPPATH)

        Dim ret As Object
        Dim FF As Integer
        Dim AA As String
        ' FreeFile gives an unused file number for the legacy FileOpen and LineInput calls.
        FF = FreeFile()
        AA = "Option.dat"
        SW_Fk_d = 0
        SW_TR_P = 0
        SW_TAU0 = 0
        ' Kaburi_Max gets its default before the file is checked, so it keeps that value when
        ' Option.dat is absent.
        Kaburi_Max = NameToVal(19)

        '地盤反力Su投入法
        LB.SdGsw = 0

        If File.Exists(AA) Then
            FileOpen(FF, "Option.dat", OpenMode.Input)
            ' Each switch is Val of the first four characters of its line, so trailing text is
            ' ignored: "1   x" gives 1, and a line starting with letters gives 0. The fourth line
            ' passes only its first two characters to NameToVal.
            SW_Fk_d = Val(Left(LineInput(FF), 4))
            SW_TR_P = Val(Left(LineInput(FF), 4))
            SW_TAU0 = Val(Left(LineInput(FF), 4))
            Kaburi_Max = NameToVal(Left(LineInput(FF), 2))
            FileClose(FF)
        End If
    End Function

End Module
