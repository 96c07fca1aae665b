Module basComp05
    ' 扶壁の断面力 LB.扶壁モーメント / 扶壁せん断 を求める（### 2015.08.02 No.22の計算書変更）。
    ' 断面力は帳票 Print05 が荷重を積み上げながら求めるので、帳票は一時フォルダに書いて捨て、
    ' 計算書フォルダ APPPATH\Print の帳票には触れない。
    Public Sub Compute05()
        Dim savePath As String = APPPATH
        Dim tmp As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "WLBSI4_Compute05")
        System.IO.Directory.CreateDirectory(System.IO.Path.Combine(tmp, "Print"))
        APPPATH = tmp
        Try
            Print05()
        Finally
            APPPATH = savePath
        End Try
    End Sub
End Module
