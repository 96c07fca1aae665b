' Stand-in (代替品) for three outside programs; one exe copied under three names acts by its name:
'   Print\ViewAEC2007.exe (report viewer): lists the .PDT pages of the current folder on stdout.
'   Print\Word_Cnv.exe (report converter) and AutoVerUp.exe (updater: finds no update): do nothing.
' Each exits with 0.
Module StubTools
    Sub Main()
        If UCase(IO.Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location)).StartsWith("VIEW") Then
            Dim files() As String = IO.Directory.GetFiles(CurDir())
            Array.Sort(files)
            For Each f As String In files
                If UCase(IO.Path.GetExtension(f)) = ".PDT" Then Console.WriteLine(IO.Path.GetFileName(f))
            Next
        End If
    End Sub
End Module
