Module basSubMain

    'SI4用追加----------------------------------------------------------------------
    '  Sentinel Superpro  再定義による　　2023/03/03

    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Handles and process IDs are passed as 32-bit Integer values. A nonzero return from
    ''' GetExitCodeProcess means success.
    ''' </summary>
    Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer,
    ByVal dwProcessId As Integer) As Integer

    Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    Public g_VerCheckFlag As Boolean '2024/05/xx		追加
    'SI4追加----------------------------------------------------------------

    Public Sub Main()

    End Sub

End Module
