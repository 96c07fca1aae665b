''' <summary>
''' Stand-alone numeric and formatting helpers: conversion between degrees and radians, a
''' timestamp-prefixed print line, an index lookup table and a numerically integrated error
''' function.
''' </summary>
Module mdlCalTool
    Public Function Radians(ByVal Kakudo As Double) As Double
        Dim wRad As Double
        wRad = Kakudo * System.Math.PI / 180             'ﾗｼ･ｱﾝ変化関数
        Return wRad
    End Function

    Public Function Degrees(ByVal Radian As Double) As Double
        Dim wDegrees As Double
        wDegrees = Radian / System.Math.PI * 180         'ﾗｼ･ｱﾝ変化関数
        Return wDegrees
    End Function

    ''' <summary>
    ''' Right-aligns year, month, day, hour, minute and second in four columns each, then adds ten
    ''' spaces and C. Val drops leading zeros and stops at a colon, so 09:05:07 gives hour 9, minute
    ''' 5 and second 7.
    ''' </summary>
    Public Function DateTimeforPrn2(ByVal C As String) As String
        Dim SS(5) As String, Sl As String, ret As String
        SS(0) = CStr(Val(Format(Now, "yy")))
        SS(1) = CStr(Val(Format(Now, "MM")))
        SS(2) = CStr(Val(Format(Now, "dd")))
        SS(3) = CStr(Val(Format(Now, "HH:mm:ss")))
        SS(4) = CStr(Val(Mid$(Format(Now, "HH:mm:ss"), 4)))
        SS(5) = CStr(Val(Mid$(Format(Now, "HH:mm:ss"), 7)))

        Sl = ""
        For ii As Integer = 0 To 5
            Sl = Sl & Space(4 - Len(SS(ii))) & SS(ii)
        Next
        ret = Sl & Space(10) & C

        Return ret
    End Function
    ''' <summary>
    ''' Indices 1 to 12 map to an increasing table; any other index returns 0.
    ''' </summary>
    Function GetD(ByVal Index As Integer) As Integer
        Select Case Index
            Case 1
                GetD = 6
            Case 2
                GetD = 10
            Case 3
                GetD = 13
            Case 4
                GetD = 16
            Case 5
                GetD = 19
            Case 6
                GetD = 22
            Case 7
                GetD = 25
            Case 8
                GetD = 29
            Case 9
                GetD = 32
            Case 10
                GetD = 35
            Case 11
                GetD = 38
            Case 12
                GetD = 41
            Case Else
                GetD = 0
        End Select
    End Function

    Public Function Erf(ByVal Z As Double) As Object
        '  誤差関数　Error Function**
        '---< Z >変数
        Dim TT As Double, hh As Double, ZZ As Double, Sw As Integer
        Dim X As Double, X0 As Double, X1 As Double, X2 As Double

        hh = 0.0# : ZZ = 1000.0#
        TT = Z / ZZ
        ' Simpson's rule over 0 to Z with 1000 steps of Z/1000, taken in 500 pairs. X starts at 0,
        ' and a negative Z gives a negative step and a negative result.
        For Sw = 1 To CInt(ZZ / 2)
            X0 = System.Math.Exp(-X ^ 2)
            X = X + TT
            X1 = System.Math.Exp(-X ^ 2)
            X = X + TT
            X2 = System.Math.Exp(-X ^ 2)

            hh = hh + (X0 + 4 * X1 + X2) * TT / 3
        Next
        hh = hh * 2 / System.Math.Sqrt(System.Math.PI)
        ' Clamps the result to [−1, 1] against integration error.
        If hh > 1 Then hh = 1.0
        If hh < -1 Then hh = -1.0
        Erf = hh
    End Function

End Module
