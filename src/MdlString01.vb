Module MdlString01

    '関数名 : Format2
    '機能説 : 数値を文字に変換
    '
    '返り値 : [文字]
    '
    'num      : 項目
    'using_   : 書式
    '
    Public Function Format2(ByRef num As Object, Optional ByVal using_ As String = "###0.000") As String

        ' Output is always exactly Len(using_) characters: the text is left-padded with spaces,
        ' and a longer result keeps only its rightmost characters.
        Dim w As String

        If IsNumeric(num) Then
            ' NotData marks a missing value and prints as a blank field of full width. The test is
            ' exact equality.
            If num = NotData Then
                Format2 = Space(Len(using_))
            ElseIf Left(using_, 1) = "+" And num > 0 Then
                Format2 = Right(Space(Len(using_)) & Format(num, using_), Len(using_))
            Else
                ' A leading "+" in the format is replaced by "#", so it is dropped for
                ' zero and negatives. For example, -1.5 with "+0.00" uses "#0.00" and gives
                ' "-1.50".
                If Left(using_, 1) = "+" Then w = "#" & Mid(using_, 2) Else w = using_
                Format2 = Right(Space(Len(using_)) & Format(num, w), Len(using_))
            End If
        ElseIf Len(Trim(num)) = 0 Then
            Format2 = Space(Len(using_))
        Else
            Format2 = Right(Space(Len(using_)) & Format(num, using_), Len(using_))
        End If

    End Function

    '機能説 : 全角をバイト数で数える
    Public Function Len2(ByVal vStr As String) As Integer
        Return LenB(vStr)
    End Function

    '関数名 : LenB
    '機能説 : バイト数をかぞえます。
    Public Function LenB(ByVal stTarget As String) As Integer

        ' Full-width characters count 2 and half-width count 1. For example, "D13" is 3 and "①" is
        ' 2.
        LenB = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)

    End Function

    '機能説 : 文字列を数値に変換
    Public Function StrToVal(ByVal vStr As String) As Double

        vStr = Trim(vStr)
        ' Blank input returns NotData rather than 0, so an empty field stays distinguishable from
        ' zero.
        If (Len(vStr) = 0) Then
            StrToVal = NotData
        Else
            ' Val reads only the leading numeric part: "12abc" gives 12, and "abc" gives 0.
            StrToVal = Val(vStr)
        End If

    End Function

    '機能説 : ○で囲んだ数字を返す
    Public Function MaruNum(ByVal vNum As Integer) As String
        ' Outside 1 to 20 a plain circle is returned, because the circled set ends at 20.
        If vNum < 1 Or vNum > 20 Then
            MaruNum = "○"
        Else
            MaruNum = Mid("①②③④⑤⑥⑦⑧⑨⑩⑪⑫⑬⑭⑮⑯⑰⑱⑲⑳", vNum, 1)
        End If
    End Function

    '関数名 : Judgment
    '機能説 : 文字列比較 ＜ or ＞ or ＝ を返す
    '
    '返り値 : [文字]
    '
    Public Function Judgment(ByVal vNum1 As Double, ByVal vNum2 As Double) As String
        ' Both values are rounded through the load format first, so the returned sign agrees with
        ' the printed numbers. NotData becomes spaces, and Val then reads it as 0.
        vNum1 = Val(Format2(vNum1, LB.fmt荷重))
        vNum2 = Val(Format2(vNum2, LB.fmt荷重))
        If vNum1 < vNum2 Then
            Judgment = "＜"
        ElseIf vNum1 > vNum2 Then
            Judgment = "＞"
        Else
            Judgment = "＝"
        End If

    End Function

    '機能説 : 変数を文字型に変換後，書式を指定して変換する
    Public Function ValToStr(ByVal atai As Object, ByVal fm As String, ByVal ml As Integer) As Object
        ValToStr = Format(atai, fm)
    End Function
End Module
