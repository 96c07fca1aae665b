''' <summary>
''' Converts between size-name strings and their 1-based positions in one fixed list of twelve
''' names, in both directions. The two functions are inverses over that list. An unknown name yields
''' 0 and a number outside 1–12 yields an empty string, so these values signal "not found".
''' </summary>
Module mdlDataSub

    '寸法名称を番号に変換する
    Public Function NameToVal(txtName As String) As Integer

        ' Matching is on the exact string, so variants such as "06" or " 6" are not recognised.
        Select Case txtName
            Case "6" : Return 1

            Case "10" : Return 2

            Case "13" : Return 3

            Case "16" : Return 4

            Case "19" : Return 5

            Case "22" : Return 6

            Case "25" : Return 7

            Case "29" : Return 8

            Case "32" : Return 9

            Case "35" : Return 10

            Case "38" : Return 11
            Case "41" : Return 12
            Case Else
                Return 0
        End Select

    End Function

    '番号を寸法名称に変換する
    Public Function ValToName(TkNo As Integer) As String

        Select Case TkNo
            Case 1 : Return "6"
            Case 2 : Return "10"
            Case 3 : Return "13"
            Case 4 : Return "16"
            Case 5 : Return "19"
            Case 6 : Return "22"
            Case 7 : Return "25"
            Case 8 : Return "29"
            Case 9 : Return "32"
            Case 10 : Return "35"
            Case 11 : Return "38"
            Case 12 : Return "41"
            Case Else
                ' The empty string returned here is what NameToVal maps back to 0.
                Return ""
        End Select

    End Function

End Module
