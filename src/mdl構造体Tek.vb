' 検討結果の保存用構造体（mdl変数.vb の tMae/tTei/tFoo/tNuk/tFhk。とりあえず保留 2012.12.22）
Module mdl構造体Tek
    ''' <summary>
    ''' Both structures hold only the flag 検討済, and each one's ini resets it to False.
    ''' </summary>
    Structure TekTpA_para
        Public 検討済 As Boolean
        Public Sub ini()
            検討済 = False
        End Sub
    End Structure
    Structure TekTpB_para
        Public 検討済 As Boolean
        Public Sub ini()
            検討済 = False
        End Sub
    End Structure
End Module
