''' <summary>
''' Checks the hardware protection key at startup and leaves the result in SP_MODE, which
''' Sp_Pro_Menu_Check reads to enable or disable saving. Sp_Pro_Env turns the twelve characters of
''' AECPRO.KEY into a serial string through key_tbl and searches attached SuperPro units for one
''' whose memory holds the same serial. It then checks the stored dates against today, decrements a
''' usage counter when the date has advanced, and writes today's date back. Each failure shows a
''' message and returns early; only full success sets SP_MODE to 1.
''' </summary>
Module basSentinelCheck
    '  Objects for Sentinel
    Public oSuperPro As Superpro
    ''' <summary>
    ''' Set to -1 at the start of Sp_Pro_Env and to 12 only when AECPRO.KEY is missing.
    ''' </summary>
    Public PErr As Integer
    '
    Sub Sp_Pro_Env()
        Dim status As Integer
        Dim i As Integer
        ' Makes the relative file name AECPRO.KEY below resolve inside the application folder.
        ChDrive(APPPATH)
        ChDir(APPPATH)
        Dim fldp As Integer
        Dim fldl As Integer
        Dim cp As Integer
        Dim cl As Integer
        Dim r As Integer
        Dim fl_b As Integer
        Dim fl_a As String
        Dim fl_t As String
        Dim ml_vs As String
        Dim fl_v As Integer
        Dim flck As Integer
        Dim ml As Integer
        Dim mlnow As Integer
        Dim ml_t As String
        ' key holds the raw file characters, key_c their mapped serial characters and msg the
        ' sixteen characters read back from a unit; only indexes 0 to 11 are compared.
        Dim key(12) As String
        Dim key_c(12) As String
        Dim msg(16) As String
        ' Its value 0 is the success status that every API result below is compared with.
        Dim Err As Integer
        '
        Err = 0
        '-------------------------------------------------------------------
        'シリアルナンバー
        '          "KT3A2OCB46DGPRH1EWYM80ZQ5LINU7SVF9XJ"
        For r = 0 To 35
            ' Index n of key_tbl receives the n-th character of the table string.
            key_tbl(r) = Mid("KT3A2OCB46DGPRH1EWYM80ZQ5LINU7SVF9XJ", r + 1, 1)
        Next
        '-------------------------------------------------------------------
        PErr = -1
        '
        Const SP_DEMO = 1      '0=通常処理する  1=プロテクタなし

        ' With SP_DEMO fixed at 1, SP_MODE starts at -1 and only reaching Rt300 raises it to 1.
        Select Case (SP_DEMO)
            Case 0
                SP_MODE = 1 '通常処理する
            Case 1
                SP_MODE = -1  'プロテクタなし
        End Select
        '-------------------------------------------------------------------
        '  This call is REQUIRED.  You must call it prior to calling any other Sentinel Software API functions.
        status = oSuperPro.RNBOsproFormatPacket(&H404)
        status = oSuperPro.RNBOsproInitialize
        ' A status above zero skips this whole block and falls through to the Rt010 driver
        ' message.
        If status <= 0 Then
            status = oSuperPro.RNBOsproSetContactServer("no-net")
            If status > 0 Then
                MsgBox("SetContactServer Error  SP_STATUS=" & status, MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                SP_MODE = -1
                Exit Sub
            End If
            '
            '-------------------------------------------------------------------
            '  Search for any Sentinel SuperPro keys on the LPT ports.
            ' If the return status is a value greater than zero, then we have
            '  encountered an error.'
            '-------------------------------------------------------------------
            '
            fldp = &H6DC6 '           '専用領域のカウント値部分有り
            fldl = &HF2F8 '           'ロックドメモリーのカウント値
            '
            For i = 0 To 11
                key(i) = ""
            Next
            fl_t = ""
            '
            fl_a = Dir("AECPRO.KEY")
            ' Without AECPRO.KEY control jumps past this block to the PErr = 12 warning.
            If Len(fl_a) Then
                Using sr As New System.IO.StreamReader("AECPRO.KEY")
                    For i = 0 To 11
                        ' Reads exactly twelve characters; at end of file Read returns -1, which
                        ' Convert.ToChar rejects with an exception.
                        key(i) = Convert.ToChar(sr.Read)
                    Next
                    sr.Close()
                End Using
                '
                For i = 0 To 11
                    ' Digits 0-9 map to key_tbl(0..9) and letters A-Z to key_tbl(10..35); for
                    ' example C (code 67) uses key_tbl(12). Any other character leaves key_c(i)
                    ' unset, adding nothing to fl_t.
                    If Asc(key(i)) >= 48 And Asc(key(i)) <= 57 Then
                        key_c(i) = key_tbl(Asc(key(i)) - 48)
                    End If
                    If Asc(key(i)) >= 65 And Asc(key(i)) <= 90 Then
                        key_c(i) = key_tbl(Asc(key(i)) - 55)
                    End If
                    If i = 0 Then
                        fl_t = key_c(i)
                    Else
                        fl_t = fl_t + key_c(i)
                    End If
                Next
                '
                If funChkSrial(fl_t) = False Then
                    Exit Sub
                End If
                '
                '-------------------------------------------------------------------
                '1 .Find the first SuperPro key.
                '-------------------------------------------------------------------
                '
                status = oSuperPro.RNBOsproFindFirstUnit(fldp)
                Select Case status
                    Case 12
                        GoTo Rt010
                    Case 59
                        ' SP_FAIL_ON_DRIVER_COMM
                        MsgBox("SP_FAIL_ON_DRIVER_COMM SP_STATUS=" & status & vbCrLf & vbCrLf &
                               "Sentinel System Driver が古い可能性があります" & vbCrLf &
                               "最新のドライバーをインストールして下さい",
                               MsgBoxStyle.OkOnly, "ドライバーエラー[D-OUT]")
                        Exit Sub
                    Case Err
                        '2 .Read the key's contents
                        fl_b = 0
                        fl_v = 0
                        r = 0
                        '---------------------------------------
                        'キーの数だけ繰り返し
Rtb10:
                        flck = 0
                        ' Reads cells &H30 to &H3F, sixteen in all, one character each into
                        ' msg(0..15); any read error ends at Rt180.
                        For i = &H30 To &H3F
                            status = oSuperPro.RNBOsproRead(i, cl)
                            If status <> Err Then
                                GoTo Rt180
                            End If
                            msg(flck) = Chr(cl)
                            flck = flck + 1
                        Next
                        flck = 0
                        ' On the first mismatch the next unit is sought: if one is found the loop
                        ' restarts at Rtb10 for it, otherwise the serial-mismatch message at Rt200
                        ' is shown.
                        For i = 0 To 11
                            If key_c(i) <> msg(i) Then
                                status = oSuperPro.RNBOsproFindNextUnit()
                                If status = Err Then
                                    Exit For
                                Else
                                    GoTo Rt200
                                End If
                            Else
                                flck = flck + 1
                            End If
                        Next
                        If flck = 12 Then
                            fl_b = 1
                            GoTo Rt100
                        End If
                        r = r + 1
                        ' At most eleven units are tried; after that fl_b stays 0 and control
                        ' falls through to Rt100.
                        If r <= 10 Then GoTo Rtb10
                    Case Else
                        MsgBox("ハードウェアキーが未接続です。 SP_STATUS=" & status, MsgBoxStyle.OkOnly,
                               "プロテクトエラー[D-OK]")
                        Exit Sub
                End Select
Rt100:
                '
                If fl_b = 1 Then
                    ml_t = ""
                    cl = Nothing
                    ' Cells 8 to 15 hold the registration date as eight characters; a read error
                    ' there is reported as the date being unset.
                    For i = 8 To 15
                        status = oSuperPro.RNBOsproRead(i, cl)
                        If status <> Err Then
                            GoTo Rt140
                        End If
                        ml_t = ml_t & Chr(cl)
                    Next
                    'YMSデート＝登録時に既に設定されている
                    LCDate = Format(DateValue(ml_t), "yyyy/MM/dd")
                    '
Rt110:
                    cl = Nothing
                    ml_t = ""
                    ml_vs = ""
                    '３ヶ月用のデータを読み込む　（登録日から３ヶ月毎に更新）
                    status = oSuperPro.RNBOsproRead(25, cl)
                    If status <> Err Then
                        GoTo Rt180
                    Else
                        If cl = 1 Then
                            For i = 16 To 23
                                status = oSuperPro.RNBOsproRead(i, cl)
                                If status <> Err Then
                                    GoTo Rt180
                                Else
                                    ml_t = ml_t & Chr(cl)
                                End If
                            Next
                            '
                            fl_v = Val(Mid(ml_t, 1, 2))
                            cp = Val(Mid(ml_t, 4, 2))
                            cl = Val(Mid(ml_t, 7, 2))
                            '
                            If fl_v >= 90 Then
                                ml = (1900 + fl_v) * 10000
                            Else
                                ml = (2000 + fl_v) * 10000
                            End If
                            ml = ml + (cp * 100) + cl
                            'YMS更新済みデー
                            LMDate = Format(DateSerial(fl_v, cp, cl), "yyyy/MM/dd")
                            ml_vs = Format(Now, "yyyy/MM/dd")
                            ' Dropping the century leaves today as yy/MM/dd, parsed the same way
                            ' as the stored date.
                            ml_vs = Mid(ml_vs, 3)
                            fl_v = Val(Mid(ml_vs, 1, 2))
                            cp = Val(Mid(ml_vs, 4, 2))
                            cl = Val(Mid(ml_vs, 7, 2))
                            If fl_v >= 90 Then
                                mlnow = (1900 + fl_v) * 10000
                            Else
                                mlnow = (2000 + fl_v) * 10000
                            End If
                            mlnow = mlnow + (cp * 100) + cl
                            '３ヶ月←→取得サーバー日付比較
                            If ml < mlnow = True Then
                                GoTo Rt150
                            End If
                        End If
                    End If
                    'リリース更新済みデーを読み込む
                    cl = Nothing
                    ml_t = ""
                    ml_vs = ""
                    ' Cell 26 equal to 1 means cells 32 to 39 hold the last recorded run date in
                    ' the same format.
                    status = oSuperPro.RNBOsproRead(26, cl)
                    If status <> Err Then
                        GoTo Rt180
                    Else
                        If cl = 1 Then
                            For i = 32 To 39
                                status = oSuperPro.RNBOsproRead(i, cl)
                                If status <> Err Then
                                    GoTo Rt180
                                Else
                                    ml_t = ml_t & Chr(cl)
                                End If
                            Next
                            '
                            fl_v = Val(Mid(ml_t, 1, 2))
                            cp = Val(Mid(ml_t, 4, 2))
                            cl = Val(Mid(ml_t, 7, 2))
                            '
                            If fl_v >= 90 Then
                                ml = (1900 + fl_v) * 10000
                            Else
                                ml = (2000 + fl_v) * 10000
                            End If
                            ml = ml + (cp * 100) + cl
                            ml_vs = Format(Now, "yyyy/MM/dd")
                            ml_vs = Mid(ml_vs, 3)
                            fl_v = Val(Mid(ml_vs, 1, 2))
                            cp = Val(Mid(ml_vs, 4, 2))
                            cl = Val(Mid(ml_vs, 7, 2))
                            If fl_v >= 90 Then
                                mlnow = (1900 + fl_v) * 10000
                            Else
                                mlnow = (2000 + fl_v) * 10000
                            End If
                            mlnow = mlnow + (cp * 100) + cl
                            '使用後日付BIG リリース更新済みデーと比較
                            If mlnow > ml = True Then
                                status = oSuperPro.RNBOsproDecrement(fldl, 24)
                                If status <> Err Then
                                    GoTo Rt160
                                End If
                            End If
                            '-------------------------------------------------------------------
                            If mlnow < ml = True Then GoTo Rt170  '使用後日付小さ
                        End If
                    End If
                    '-------------------------------------------------------------------
                    '  初回確認の場合、TD日付を保存する
                    '-------------------------------------------------------------------
                    i = 1
                    ml_vs = Format(Now, "yyyy/MM/dd")
                    TDDate = ml_vs
                    ml_vs = Mid(ml_vs, 3)
                    ' Writes today's eight yy/MM/dd characters to cells &H20 to &H27, the same
                    ' cells read above as 32 to 39, so the next run compares against this date.
                    For fl_v = &H20 To &H27
                        fl_b = Asc(Mid(ml_vs, i, 1))
                        status = oSuperPro.RNBOsproWrite(fldl, fl_v, fl_b, 0)
                        If status <> Err Then
                            GoTo Rt190
                        End If
                        i = i + 1
                    Next
                    GoTo Rt300
                End If
                'シリアルNoが一致しないタグを所有
                If fl_v <> 1 Then
                    GoTo Rt200
                End If
                GoTo Rt210
            End If
            ' Reached only when AECPRO.KEY is absent.
            PErr = 12
            MsgBox("プロテクタの認証が出来ませんでした。" & vbCrLf & vbCrLf & "プロテクタの設定を行って下さい。", MsgBoxStyle.Exclamation, "警告")
            Exit Sub
        End If
' The labels below each show one message and return without setting SP_MODE, except Rt300, which
' marks success.
Rt010:
        MsgBox("Driver Initialization Error  SP_STATUS=" & status & vbCrLf &
               "Sentinel System Driver が正しくインストールされているか確認して下さい",
               MsgBoxStyle.OkOnly, "ドライバーエラー[D-OUT]")
        Exit Sub
Rt140:
        MsgBox("登録日付が未設定です", MsgBoxStyle.OkOnly, "プロテクトエラー[D-OK]")
        Exit Sub
Rt150:
        MsgBox("使用期限が過ぎています", MsgBoxStyle.OkOnly, "プロテクトエラー[D-OK]")
        Exit Sub
Rt160:
        MsgBox("使用回数が過ぎています", MsgBoxStyle.OkOnly, "プロテクトエラー[D-OK]")
        Exit Sub
Rt170:
        MsgBox("ｼｽﾃﾑ日付が正しくありません", MsgBoxStyle.OkOnly, "プロテクトエラー[D-OK]")
        Exit Sub
Rt180:
        MsgBox("読み込みエラー  SP_STATUS=" & status, MsgBoxStyle.OkOnly, "プロテクトエラー[D-OK]")
        Exit Sub
Rt190:
        MsgBox("書き込みエラー  SP_STATUS=" & status, MsgBoxStyle.OkOnly, "プロテクトエラー[D-OK]")
        Exit Sub
Rt200:
        MsgBox("シリアルナンバーが一致しません" & vbCrLf & "ハードウェアキーのタグを確認して下さい",
               MsgBoxStyle.OkOnly, "シリアルナンバーエラー[D-OK]")
        Exit Sub
Rt210:
        MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ：ご使用のﾌﾟﾛﾃｸﾄｷｰでは、本ｼｽﾃﾑは動作しません.", MsgBoxStyle.OkOnly, "ﾌﾟﾛﾃｸﾄｴﾗｰ")
        Exit Sub
Rt300:
        SP_MODE = 1

    End Sub

    'プロテクタなし(SP_MODE = -1)のときは保存できない
    Sub Sp_Pro_Menu_Check()
        ' Reads SP_MODE as Sp_Pro_Env left it, so the three save controls follow the last check.
        frmMain.上書き保存SToolStripMenuItem.Enabled = (SP_MODE <> -1)
        frmMain.名前を付けて保存AToolStripMenuItem.Enabled = (SP_MODE <> -1)
        frmMain.ToolStripButton3.Enabled = (SP_MODE <> -1)
    End Sub

End Module
