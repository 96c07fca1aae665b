''' <summary>
''' Decides whether to warn that the usage limit date is near and remembers whether the user chose
''' to hide that warning. Expiry_Msg uses ymsChkFlag for eligibility, counts the days to LMDate, and
''' reads, writes or deletes the flag file through Expiry_Get, Expiry_Set and Expiry_Kill. LMDate
''' and TDDate are filled by the protection check in basSentinelCheck.
''' </summary>
Module basYMSChk
    ''' <summary>
    ''' The dialog appears only while 0 &lt;= wD &lt; LRDays.
    ''' </summary>
    Public Const LRDays As Int32 = 30 'ﾘﾘｰｽ中ﾒ使用限界(D)
    Public Const ExpiryF As String = "exdmsg.txt"
    '
    Public LCDate As String 'YMSデート
    Public LMDate As String 'YMS更新済みデー
    Public TDDate As String 'システム日付
    '
    Public g_ModeFlag As Integer

    ''' <summary>
    ''' NetMode 0 needs a parsable LMDate and an R as the tenth character of Srial_No; NetMode 2
    ''' needs g_ModeFlag = 1; any other mode yields False.
    ''' </summary>
    Public Function ymsChkFlag() As Boolean
        Dim wOk As Boolean

        ymsChkFlag = False
        '
        wOk = False
        Select Case NetMode
            Case 0
                If IsDate(LMDate) And Mid(Srial_No, 10, 1) = "R" Then wOk = True
            Case 2
                If g_ModeFlag = 1 Then wOk = True
        End Select
        '
        ymsChkFlag = wOk

    End Function
    Public Function Expiry_Set(ByVal wSw As String) As Boolean
        Dim wOk As Boolean

        wOk = True
        ' 
        Try
            ' Overwrites the file (append False) in Shift-JIS; any exception shows a message and
            ' returns False.
            Dim oSW As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\" & ExpiryF, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            oSW.Write(wSw)
            oSW.Close()

        Catch ex As Exception
            wOk = False
            MessageBox.Show("例外が発生しました。" & Chr(13) & Chr(10) & ex.Message, _
                  "エラー(Expiry_Set)", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
        '
        Return wOk

    End Function
    Public Function Expiry_Get() As String

        Dim va As String

        ' Returns 0 when the file is missing, its first line when that is 0 or 1, and E for any
        ' other content or a read error.
        If Dir(Application.StartupPath & "\" & ExpiryF) <> "" Then

            Expiry_Get = ""
            Try
                Dim oSR As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Application.StartupPath & "\" & ExpiryF, System.Text.Encoding.GetEncoding("Shift-JIS"))
                va = oSR.ReadLine
                oSR.Close()
                If va = "0" Or va = "1" Then
                    Expiry_Get = va
                Else
                    Expiry_Get = "E"
                End If

            Catch ex As Exception
                Expiry_Get = "E"
            End Try

        Else
            Expiry_Get = "0"
        End If

    End Function
    Public Function Expiry_Kill() As Boolean
        Dim wOk As Boolean

        ' Returns True only when the file existed and was deleted; otherwise the default False.
        If Dir(Application.StartupPath & "\" & ExpiryF) <> "" Then
            Try
                Kill(Application.StartupPath & "\" & ExpiryF)
                wOk = True
                Return wOk
            Catch ex As Exception
                wOk = False
            End Try
            '
        End If

    End Function
    Public Sub Expiry_Msg(ByVal wOwner As System.Windows.Forms.Form)
        'Expiry:使用期限
        Dim wOk As Boolean
        Dim wD As Int32
        Dim wSw As String

        wOk = ymsChkFlag()
        '                               

        If wOk = True Then
            ' TDDate is set only after a successful key check, so an empty value skips the
            ' warning.
            If TDDate <> "" Then
                ' Example: an LMDate ten days after today gives wD = 11.
                wD = DateDiff(DateInterval.Day, Today, DateValue(LMDate)) + 1
                If wD >= 0 Then
                    If wD < LRDays Then
                        wSw = Expiry_Get()
                        ' 1 means the user asked to hide the warning; E means unreadable content,
                        ' deleted before asking again.
                        Select Case wSw
                            Case "1"
                                'No Process
                            Case Else
                                If wSw = "E" Then
                                    Expiry_Kill()
                                End If
                                FrmExpiry.ShowDialog(wOwner, LMDate, wD, "0")
                                Select Case FrmExpiry.ChkView.CheckState
                                    Case CheckState.Checked : wSw = "1"
                                    Case Else : wSw = "0"
                                End Select
                                If Expiry_Set(wSw) = False Then
                                    Expiry_Kill()
                                End If
                        End Select
                    Else
                        ' Outside the window the file is deleted, so a hidden warning comes back
                        ' in the next period.
                        Expiry_Kill()
                    End If
                End If
            End If
        End If

    End Sub

End Module
