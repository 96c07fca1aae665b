' Holds the program-wide protection state and derives the serial number. GetNetMode is the startup
' step: it sets NetMode to -1 and SP_MODE from Protect_Sw, then, if AECPRO.KEY exists in the
' current directory, takes the mode from its second line. It also maps the first twelve characters
' of the file's first line through a substitution table into Srial_No. funChkSrial validates a
' serial by its length and, in mode 0, by its prefix, while basNetKey reads and updates NetMode
' and SP_MODE.
Imports System.Windows.Forms
Module basProtectValues


    Public NetMode As Integer           'ネットモード -1= ネット 99= スタンドアロン
    ''' <summary>
    ''' Carries 1 for pass and negative codes for stop, as written by GetNetMode and NetKey_Check.
    ''' </summary>
    Public SP_MODE As Object


    '================================
    '　プロテクト ON:=1  OFF:=0
    '================================
    Public Const Protect_Sw As Integer = 1

    Public Const ModeNotNet As Boolean = False          '****NETでないとき：True

    '************************************************
    'その他　変数定数
    '************************************************
    Public Const gPassName As String = "WLBS5"        'シリアルNｏ第1項
    ''' <summary>
    ''' The thirty-six characters of the substitution table, where position n replaces a key
    ''' character whose value is n.
    ''' </summary>
    Public Const Cheng_Code As String = "KT3A2OCB46DGPRH1EWYM80ZQ5LINU7SVF9XJ"
    Public Const Sdim_No As Integer = 1             'シリアルNｏ第2項
    Public Const Scode As Integer = 1             'シリアルNｏ第4項
    Public Srial_No As String                       '12桁シリアルNｏ

    ''' <summary>
    ''' Filled from Cheng_Code in GetNetMode, and only indexes 0 to 35 are used.
    ''' </summary>
    Public key_tbl(36) As String

    Public Sub GetNetMode()
        '    １．　起動の最初にシリアル情報の後進行例　　 2016.03.14

        Dim i As Integer
        Dim key(12) As String
        Dim strKey(12) As String
        Dim s_key As String
        Dim s_line As String
        Dim dirFile As String

        NetMode = -1            '起動時ステータス＝ -1

        ' With Protect_Sw fixed at 1, startup begins with SP_MODE = -1.
        Select Case Protect_Sw
            Case 0 '= OFF
                SP_MODE = 1 '= TRUE
            Case 1  '= ON
                SP_MODE = -1 ' = FALSE
        End Select

        dirFile = Dir("AECPRO.KEY", FileAttribute.Normal)
        ' Without the key file, NetMode stays -1 and Srial_No and key_tbl are left as they were.
        If Len(dirFile) = 0 Then Exit Sub

        Using sr As System.IO.StreamReader = New System.IO.StreamReader("AECPRO.KEY")
            s_key = sr.ReadLine
            s_line = sr.ReadLine
            sr.Close()
        End Using

        ' The second line of the key file supplies NetMode.
        NetMode = Str(s_line)

        For i = 0 To 35
            key_tbl(i) = Mid(Cheng_Code, i + 1, 1)
        Next

        For i = 0 To 11
            key(i) = ""
        Next
        Srial_No = ""

        For i = 0 To 11
            key(i) = Mid(s_key, i + 1, 1)
        Next

        If s_key <> "" Then
            For i = 0 To 11
                ' Digits map to indexes 0 to 9 and capitals to 10 to 35; for example, 'C' has code
                ' 67, and 67 - 55 = 12, so it becomes key_tbl(12). Any other character leaves
                ' strKey(i) unset and adds nothing to Srial_No.
                If Asc(key(i)) >= 48 And Asc(key(i)) <= 57 Then     '0~9
                    strKey(i) = key_tbl(Asc(key(i)) - 48)
                End If
                If Asc(key(i)) >= 65 And Asc(key(i)) <= 90 Then     'A~Z
                    strKey(i) = key_tbl(Asc(key(i)) - 55)
                End If
                If i = 0 Then
                    Srial_No = strKey(i)
                Else
                    Srial_No = Srial_No & strKey(i)
                End If
            Next
        End If
    End Sub

    Public Function funChkSrial(ByVal sno As String)
        Dim ret As Object
        ret = True

        ' Both checks run, so a short serial with a wrong prefix shows two messages, and the
        ' result is False if either check fails.
        If Len(sno) < 12 Then
            MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰは12桁です", MsgBoxStyle.OkOnly, "ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ")
            ret = False
        End If

        If NetMode = 0 Then
            ' The prefix test applies only when NetMode is 0, and either of two five-character
            ' prefixes is accepted.
            If Mid(sno, 1, 5) <> "PPPPS" And Mid(sno, 1, 5) <> gPassName Then
                MsgBox("シリアルナンバーの先頭が [" & gPassName & "] と一致しません", MsgBoxStyle.OkOnly, "アプリケーション適合エラー[D-BF]")
                ret = False
            End If
        End If

        funChkSrial = ret
    End Function


    Public g_WebLicense As AECLicense2.Class1
    Public g_UserID As String
    Public g_UserPass As String
    Public g_UserName As String
    Public g_PDC As Integer
    Public g_UserPcno As String


    'ｶｽﾀﾑｻｲｽﾞｷｰ用
    Public AUTO_SW As Boolean = False

    Public Function GetAppPath() As String

        ' The folder of the running assembly, which can differ from the current directory used for
        ' the relative NetKey.DAT and AECPRO.KEY paths.
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function


End Module
