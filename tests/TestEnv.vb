Imports System.IO
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' 試験用の実行フォルダと、モーダルダイアログの自動応答
Friend Module TestEnv
    ''' <summary>一時フォルダに実行フォルダ（Print, Material, 代替プログラム）を作り APPPATH をそこに向ける。</summary>
    Public Function MakeAppPath() As String
        ' Walks four folders up from the test output to reach the application's own build output,
        ' so this depends on the two projects sitting side by side in the source tree.
        Dim exeDir = AppDomain.CurrentDomain.BaseDirectory
        Dim srcOut = Path.GetFullPath(Path.Combine(exeDir, "..", "..", "..", "..", "src", "bin", "Debug", "net48"))
        ' A new GUID-named folder on each call keeps runs from sharing files written by an earlier
        ' startup.
        Dim d = Path.Combine(Path.GetTempPath(), "wlbsi4_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(d, "Print"))
        Directory.CreateDirectory(Path.Combine(d, "Material"))
        For Each f In Directory.GetFiles(Path.Combine(srcOut, "Material"))
            File.Copy(f, Path.Combine(d, "Material", Path.GetFileName(f)))
        Next
        ' File.Copy throws if any of these is missing from the build output, so the test fails
        ' here rather than later inside the application.
        For Each f In {"Print/ViewAEC2007.exe", "Print/Word_Cnv.exe", "AutoVerUp.exe"}
            File.Copy(Path.Combine(srcOut, f), Path.Combine(d, f))
        Next
        ' These module fields are global to the process; this is why the assembly turns off
        ' parallel test runs.
        mdl変数.APPPATH = d
        mdl変数.SYSTEMVER = "5.0.4"
        mdl変数.DATAPATH = d & "\"
        mdl変数.DATAFILE = ""
        Return d
    End Function

    ''' <summary>
    ''' action の間に開いたモーダルダイアログ（MsgBox を含む）を answer で閉じ、その表題を返す。
    ''' </summary>
    Public Function Dismissing(action As Action, Optional answer As DialogResult = DialogResult.Cancel,
                               Optional onShown As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, so it fires while a modal dialog's message
        ' loop runs inside action.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Copied to a list first because closing a form changes
                               ' Application.OpenForms during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso f.Visible Then
                                       seen.Add(f.Text)
                                       If onShown IsNot Nothing Then onShown(f)
                                       ' Setting DialogResult before Close makes the blocked
                                       ' ShowDialog or MsgBox call return answer.
                                       f.DialogResult = answer
                                       f.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Stopping and disposing here keeps later code from having its dialogs closed by this
            ' timer.
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>action の間に出た MsgBox（Mono の MessageBoxForm）の本文。</summary>
    Public Function 文面(action As Action) As String
        Dim t = ""
        ' Reads a private field by reflection; on a runtime whose message box class has no such
        ' field, GetField returns Nothing and this throws.
        Dismissing(action, DialogResult.OK, Sub(d) t = CStr(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)))
        Return t
    End Function

    ''' <summary>frmMain の既定インスタンスを表示する（起動時の New と Load を通る）。</summary>
    Public Function ShowMain() As WLB_SI4.frmMain
        ' The My.Forms default instance is created on first access and reused after that, so each
        ' test must close it.
        Dim f = WLB_SI4.My.MyProject.Forms.frmMain
        f.Show()
        ' Lets the queued Load and Shown work run before the caller starts checking the form.
        Application.DoEvents()
        Return f
    End Function
End Module
