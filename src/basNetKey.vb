' Keeps an encrypted one-line record in NetKey.DAT that lets the program run without the online
' license check for a limited time. Each function reads the line, decrypts it with g_WebLicense
' and splits it on the full-width ＊ into six fields: a code, the card name, a limit in seconds, a
' last-use time in seconds, ON/OFF, and the LMDate value. Where a function changes the record, it
' rebuilds the same six fields, encrypts them and overwrites the file. NetKey_Create writes the
' record with OFF and NetKey_On switches it to ON, while NetKey_Avoid and NetKey_Limit only read
' it. NetKey_Check and NetKey_LCheck validate it, refreshing the last-use time on success or
' deleting the file on failure. Times are seconds counted from 1970/1/1 local time via DateDiff,
' and the file path is relative to the current directory.
Imports AECLicense2
Imports System.Windows.Forms

Module basNetKey
    Public g_Avoid As Boolean

    '利用者情報の管理
    '**************************************************************************
    '*　状態（NetKey.DAT）    明細行１（NetKey.DAT）
    '*      存在しない        -1 = 利用不可
    '*      "0"または無し     0 = 最初のみ実行
    '*      "1"               1 = 利用可
    '*      "0以外"        1 = 利用可
    '**************************************************************************

    '==========================================================================
    '制限付きキーを起動と同時に登録する
    '--------------------------------------------------------------------------
    '  機能：
    '  書式：
    '      　   戻り＝NetKey_On（）
    '  引数：　IN：
    '          OUT：
    '          INOUT：
    '  戻値:
    ' 備考:
    '
    '==========================================================================
    Function NetKey_On() As Integer

        Dim FileReader As System.IO.StreamReader
        Dim tmp As String

        ' The result is set to -1 here and never reassigned, so callers get -1 whether or not the
        ' record was rewritten.
        NetKey_On = -1

        '状態の更新
        If My.Computer.FileSystem.FileExists("NetKey.DAT") Then
            FileReader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
            tmp = FileReader.ReadLine

            FileReader.Close()

            '復号処理
            tmp = g_WebLicense.UnProtectedString(tmp)

            ' An empty decryption result means the line could not be turned back into a record, so
            ' the file is discarded and nothing else happens.
            If tmp = "" Then
                My.Computer.FileSystem.DeleteFile("NetKey.DAT")
                Exit Function
            End If

            '項目分解
            Dim strarray() As String = Split(tmp, "＊")
            ' Fields 0 to 3 and field 5 are kept, and only field 4 is replaced with ON, which is
            ' the flag NetKey_Check reads as permission to bypass; the record needs at least six
            ' fields.
            tmp = strarray(0) & "＊" & _
            strarray(1) & "＊" & _
            strarray(2) & "＊" & _
            strarray(3) & "＊" & "ON" & "＊" & _
                strarray(5)

            '暗号処理
            tmp = g_WebLicense.ProtectedString(tmp)

            'ライセンス情報の書き込み
            Dim FileWrite As System.IO.StreamWriter
            ' False overwrites rather than appends, keeping the file to a single encrypted line.
            FileWrite = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
            '内容を書き込む
            FileWrite.WriteLine(tmp)
            '閉じる
            FileWrite.Close()

        End If

    End Function


    '==========================================================================
    '利用期限の取得
    '--------------------------------------------------------------------------
    '  機能：
    '  書式：
    '      　   戻り＝NetKey_Limit(IN,INOUT,OUT)
    '  引数：　IN： 不要
    '          OUT：戻り 利用期限
    '          INOUT：
    '  戻値:Boolean True 管理キーあり
    '        False  管理キー無し
    ' 備考:キーの無いときは管理データをファイルを削除する
    '      利用期限無しは"0"が戻ります。
    '
    '==========================================================================
    Function NetKey_Limit(ByRef rval As Boolean) As String
        Dim FileReader As System.IO.StreamReader
        Dim tmp As String
        Dim strarray() As String

        ' Expects NetKey.DAT to exist; unlike NetKey_On, there is no existence check before
        ' opening.
        FileReader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        tmp = FileReader.ReadLine
        FileReader.Close()

        '復号
        tmp = g_WebLicense.UnProtectedString(tmp)

        'ファイルが消されている
        If tmp = "" Then
            '管理データの削除
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            ' "0" doubles as the no-limit value, so callers need rval to tell a missing record
            ' from an unlimited one.
            NetKey_Limit = "0"
            rval = False
        Else
            strarray = Split(tmp, "＊")
            ' Returns field 2 as text, which is the limit in seconds since 1970/1/1, and copies
            ' field 5 into basYMSChk.LMDate as a side effect.
            NetKey_Limit = strarray(2)

            basYMSChk.LMDate = strarray(5)
            rval = True
        End If

    End Function

    '==========================================================================
    '有効期限チェック
    '--------------------------------------------------------------------------
    '  機能：
    '  書式：
    '      　   戻り＝NetKey_LCheck(IN,INOUT,OUT)
    '  引数：　IN： 不要
    '          OUT：戻り 1=回避 -1=Stop
    '          INOUT：
    '  戻値:(Integer) 1=回避 -1=利用不可
    ' 備考:キーの無いときは管理データをファイルを削除する
    '      利用期限無しは"0"が戻ります。
    '==========================================================================
    Function NetKey_LCheck() As Integer
        Dim limit As Long, vari As Long
        Dim FileReader As System.IO.StreamReader
        Dim FileWrite As System.IO.StreamWriter
        Dim strarray() As String
        Dim tmp As String

        ' A missing file is reported and answered with -1 without touching anything.
        If My.Computer.FileSystem.FileExists("NetKey.DAT") = False Then
            '削除された？
            NetKey_LCheck = -1 'TRUE
            ' 0 & 48 concatenates to the string "048", which MsgBox converts to 48, the
            ' exclamation style; 0 & 16 likewise gives 16, the critical style.
            MsgBox("認証を回避する情報がありません。", 0 & 48, "ステータス")
            Exit Function
        End If

        FileReader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        tmp = FileReader.ReadLine
        FileReader.Close()

        '復号処理
        tmp = g_WebLicense.UnProtectedString(tmp)

        If tmp = "" Then
            '格納内容が無い時
            '管理データの削除
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            NetKey_LCheck = -1 'TRUE
            Exit Function
        End If

        strarray = Split(tmp, "＊")
        ' Field 2 is the expiry and field 3 the last successful check, both in seconds; a
        ' non-numeric field makes CLng throw.
        limit = CLng(strarray(2))
        ' Checks run in this order: expiry, clock moved back, then the 30-day gap. Each failure
        ' deletes the file and returns -1. A limit of 0 counts as expired here, since the current
        ' second count is larger.
        vari = CLng(strarray(3))

        '期限の超過
        If DateDiff("s", "1970/1/1 0:0:0", Now()) > limit Then
            '消去処理
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            NetKey_LCheck = -1 'TRUE
            MsgBox("利用期限を超過しました。計算処理を中止します。", 0 & 16, "認証エラー")
            Exit Function
        End If

        ' A last-use time later than now means the system clock was set back since the last
        ' successful check.
        If vari > DateDiff("s", "1970/1/1 0:0:0", Now()) Then
            '日付が戻された時
            '消去処理
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            NetKey_LCheck = -1 'TRUE
            MsgBox("登録情報に異常があるか利用期限を超過しました。計算処理を中止します。", 0 & 16, "認証エラー") 'スタンドアロンへ
            Exit Function
        End If

        ' 30*24*60*60 is 2,592,000 seconds; a last use 31 days ago is 2,678,400 seconds back and
        ' fails, while one 29 days ago passes.
        If DateDiff("s", "1970/1/1 0:0:0", Now()) - vari > 30 * 24 * 60 * 60 Then
            '消去処理
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            NetKey_LCheck = -1
            MsgBox("認証回避の期限を超過しました。計算処理を中止します。", 0 & 16, "認証エラー") 'スタンドアロンへ
            Exit Function
        End If

        '正常は先頭位置開始日付を変更する
        '項目分解
        tmp = strarray(0) & "＊" & _
        strarray(1) & "＊" & _
        strarray(2) & "＊" & _
        DateDiff("s", "1970/1/1 0:0:0", Now()) & "＊" & _
        "ON" & "＊" & _
        strarray(5)

        '暗号処理
        tmp = g_WebLicense.ProtectedString(tmp)

        'ライセンス情報の書き込み
        FileWrite = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
        '内容を書き込む
        FileWrite.WriteLine(tmp)
        '閉じる
        FileWrite.Close()
        ' Reached only when all three checks pass and the record has been rewritten with field 3
        ' set to now and field 4 set to ON, which restarts the 30-day window.
        NetKey_LCheck = 1

    End Function

    ''' <summary>
    ''' Builds a fresh record from code 217, the card names from Get_Nic, the given limit LMT, the
    ''' current second count, OFF, and the current basYMSChk.LMDate, which must already be set. No
    ''' return value is assigned, so the result is 0.
    ''' </summary>
    Function NetKey_Create(ByVal LMT As String) As Integer
        Dim tmp As String

        Dim sNIC As String = ""
        Dim sCardName As String = ""

        ' Get_Nic fills sNIC and sCardName through ByRef, but only the card name is stored, and
        ' NetKey_Check later matches against it.
        Call g_WebLicense.Get_Nic(sNIC, sCardName)

        tmp = "217" & "＊" & _
        sCardName & "＊" & _
        LMT & "＊" & _
        DateDiff("s", "1970/1/1 0:0:0", Now()) & "＊" & _
        "OFF" & "＊" & _
        basYMSChk.LMDate
        '暗号処理
        tmp = g_WebLicense.ProtectedString(tmp)

        'ライセンス情報の書き込み
        Dim FileWrite As System.IO.StreamWriter
        FileWrite = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
        '内容を書き込む
        FileWrite.WriteLine(tmp)
        '閉じる
        FileWrite.Close()

    End Function
    '==========================================================================
    '回避キーが存在しない　一回に限り回避する
    '--------------------------------------------------------------------------
    '  機能：
    '  書式：
    '      　   戻り＝Function NetKey_Check(ByRef rval As Boolean) As Integer
    '  引数：　IN：
    '          OUT：
    '          INOUT：ByRef Avoid As Boolean
    '  戻値:Integer　 0 = ライセンスキーを使用する
    '　　　　　　　　-1 = Stop
    '           1 = 回避キーを用いて処理をする
    ' 備考:Avoid       True  = 回避する
    '                 False = 回避しない
    '==========================================================================
    Function NetKey_Check(ByRef Avoid As Boolean) As Integer
        Dim FileReader As System.IO.StreamReader
        Dim tmp As String
        Dim strarray() As String
        Dim Limit As Long   '有効期限
        Dim Vari As Long    '利用開始日
        Dim Rval As Integer '状態
        Dim SW As Integer

        ' Opens without an existence check, relying on NetKey_Avoid having found the file first.
        FileReader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))

        tmp = FileReader.ReadLine

        FileReader.Close()
        tmp = g_WebLicense.UnProtectedString(tmp)

        ' With no readable record, the current SP_MODE (as set by GetNetMode or earlier calls) is
        ' returned unchanged, and Avoid is not touched.
        If tmp = "" Then
            '管理データが存在しない
            NetKey_Check = CInt(SP_MODE)
        Else
            strarray = Split(tmp, "＊")
            Rval = CInt(strarray(0))
            tmp = strarray(1)   'PC名
            Limit = CLng(strarray(2))   '有効期限
            Vari = CLng(strarray(3))    '利用開始日
            basYMSChk.LMDate = strarray(5)

            ' Avoid keeps the caller's value when field 4 is neither ON nor OFF.
            If strarray(4) = "ON" Then Avoid = True
            If strarray(4) = "OFF" Then Avoid = False

            If Avoid = True Then
                ' A limit of 0 becomes a one-day window: now plus 86,400 seconds, capped at
                ' 23:59:59 on LMDate. For example, now = 1,000,000 gives 1,086,400 unless LMDate's
                ' end of day comes first, and the widened limit is what gets written back.
                If Limit = 0 Then
                    '利用期限の取得
                    Limit = DateDiff("s", "1970/1/1 0:0:0", Now()) + 60 * 60 * 24
                    If Limit > DateDiff("s", "1970/1/1 0:0:0", basYMSChk.LMDate & " 23:59:59") Then
                        Limit = DateDiff("s", "1970/1/1 0:0:0", basYMSChk.LMDate & " 23:59:59")
                    End If
                End If

                ' SP_MODE starts at 1 and the checks below only overwrite it with failure codes
                ' without stopping early, so it stays 1 only if every check passes.
                SP_MODE = 1 'True
                If DateDiff("s", "1970/1/1 0:0:0", Now()) - Vari > 30 * 24 * 60 * 60 Then
                    SP_MODE = -2 'False
                End If

                '先頭不一致は無効
                If Rval <> 217 Then
                    ' Field 0 must be 217, the code NetKey_Create writes.
                    SP_MODE = -2
                End If

                'PC名称のチェック
                Dim sNIC As String = ""
                Dim sCardName As String = ""
                Dim Rval2 As Integer
                Dim strarray2() As String
                Rval2 = g_WebLicense.Get_Nic(sNIC, sCardName)

                ' The current card names come back joined by colons, and the check passes if any
                ' one of them appears anywhere inside the stored field 1.
                strarray2 = Split(sCardName, ":")
                SW = 0
                For i As Integer = 0 To UBound(strarray2)
                    If InStr(1, tmp, strarray2(i)) <> 0 Then
                        SW = 1
                        Exit For
                    End If
                Next
                If SW = 0 Then SP_MODE = -2

                ' -3 marks a case where no card matched and Get_Nic also returned a negative
                ' result; a later clock or expiry failure still overwrites it with -2.
                If SW = 0 And Rval2 < 0 Then
                    SP_MODE = -3
                End If

                ' The same clock-back test as in NetKey_LCheck: a stored start time after now
                ' fails.
                If Vari > DateDiff("s", "1970/1/1 0:0:0", Now()) Then
                    '利用期限が破られている？
                    SP_MODE = -2
                End If

                If Limit < DateDiff("s", "1970/1/1 0:0:0", Now()) Then SP_MODE = -2

                ' On success, the record is rewritten with the possibly widened limit and a fresh
                ' start time, NetMode becomes 99, and 1 is returned.
                If SP_MODE = 1 Then
                    '新しい暗号生成
                    sNIC = "217" & "＊" & _
                    tmp & "＊" & _
                    Limit & "＊" & _
                    DateDiff("s", "1970/1/1 0:0:0", Now()) & "＊" & _
                    "ON" & "＊" & _
                    strarray(5)
                    '暗号処理
                    sNIC = g_WebLicense.ProtectedString(sNIC)

                    'ライセンス情報の書き込み
                    Dim FileWrite As System.IO.StreamWriter
                    FileWrite = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis"))
                    '内容を書き込む
                    FileWrite.WriteLine(sNIC)
                    '閉じる
                    FileWrite.Close()

                    NetMode = 99

                    MsgBox("認証サーバーに障害があるとして認証を回避しました。", 0 & 48, "認証回避")
                ElseIf SP_MODE = -3 Then
                    ' A network failure returns -1 but keeps the file, so the bypass can be tried
                    ' again, whereas any other failure deletes it.
                    SP_MODE = -1
                    MsgBox("ネットワークが有効ではありません。回避処理を中止します。", 0 & 16, "認証エラー")
                Else
                    '管理データの削除
                    Kill("NetKey.DAT")
                    SP_MODE = -1
                    MsgBox("登録情報に異常があるか利用期限を超過しました。回避処理を中止します。", 0 & 16, "認証エラー")
                End If
                NetKey_Check = CInt(SP_MODE)
            Else
                ' With field 4 OFF, the bypass is not used and SP_MODE is returned as it was.
                MsgBox("通信回線は正常です。認証回避の処理は停止しました。", 0 & 48, "ステータス")
                NetKey_Check = CInt(SP_MODE)
            End If
        End If

    End Function

    '==========================================================================
    '回避キーが存在するか
    '--------------------------------------------------------------------------
    '  機能：
    '  書式：
    '      　   戻り＝Function NetKey_Avoid() As Boolean
    '  引数：　IN：
    '          OUT：
    '          INOUT：
    '  戻値:True  = 回避キーあり
    '                 False = 回避キー無し
    ' 備考:Netkey_Checkコールのの事前処理
    '       自分の存在するフォルダーにネットワークキー（暗号化されている）が存在するか確認し
    '       その回避情報を戻す
    '==========================================================================
    Function NetKey_Avoid() As Boolean
        Dim FileReader As System.IO.StreamReader
        Dim tmp As String
        Dim strarray() As String
        Dim lMode As Long   '状態

        ' Returns True only when a readable record exists whose limit field is nonzero; a record
        ' with limit 0 counts as no bypass key.
        If My.Computer.FileSystem.FileExists("NetKey.DAT") = False Then
            NetKey_Avoid = False
            Exit Function
        End If

        '状態の更新
        FileReader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        tmp = FileReader.ReadLine

        FileReader.Close()

        '復号処理
        tmp = g_WebLicense.UnProtectedString(tmp)
        If tmp = "" Then
            NetKey_Avoid = False
            Exit Function
        End If

        strarray = Split(tmp, "＊")
        ' A non-numeric limit field makes CLng throw.
        lMode = CLng(strarray(2))   '有効期限
        If lMode = 0 Then
            NetKey_Avoid = False
            Exit Function
        End If
        NetKey_Avoid = True
    End Function

End Module
