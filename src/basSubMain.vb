''' <summary>
''' Main is the startup routine: it stores the application folder and version in shared globals,
''' optionally runs AutoVerUp.exe and waits for it, then starts the message loop on frmMain.
''' </summary>
Module basSubMain

    'SI4用追加----------------------------------------------------------------------
    '  Sentinel Superpro  再定義による　　2023/03/03

    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer,
    ByVal dwProcessId As Integer) As Integer

    Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    Public g_VerCheckFlag As Boolean '2024/05/xx		追加
    'SI4追加----------------------------------------------------------------

    Public Sub Main()
        APPPATH = GetAppPath()
        With My.Application.Info.Version
            SYSTEMVER = .Major & "." & .Minor & "." & .Build
        End With
        DATAPATH = APPPATH & "\"
        DATAFILE = ""

        ' 起動時に最新バージョンを確認する（終了時に保存した設定）
        g_VerCheckFlag = CBool(GetSetting("BlockTypeL2", "Settings", "VerCheckFlag", "False"))
        If g_VerCheckFlag Then
            ChDir(APPPATH)
            ' Starts after ChDir, so the updater runs with the application folder as its working
            ' directory, and Main blocks until it exits.
            Dim hProc As Process = Process.Start("AutoVerUp.exe")
            hProc.WaitForExit()
            ' 終了コード 3 は更新のため終了する
            If hProc.ExitCode = 3 Then Exit Sub
        End If

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(frmMain)
    End Sub

End Module
