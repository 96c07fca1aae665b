''' <summary>
''' Rounds a Double to a multiple of a unit, and supplies helpers for that rounding and for counting
''' digits. funMarume divides by the unit, rounds the magnitude by the mode in Sw, then restores the
''' sign and multiplies back. funFmod and Log10 serve it. SKeta and Keta10 reuse Log10 with a tiny
''' added term so exact powers of ten such as 1000 get their full digit count. lb.丸めSw is read here
''' but not set: it can bypass rounding, or switch mode 0 to ties-to-even.
''' </summary>
Module Marume

    '-----------------------------------------------------------------------
    '　機能：指 定 さ れ た代入値を指定された単位で丸め処理
    '　引数：Value 代入値
    '　　　：mr    単位
    '　　　：Sw      0 = 四捨五入
    '　　　：1 = 切り捨て
    '　　　：2 = 切り上げ
    '　　　：4 = ５捨６入
    '　戻値：丸め処理値
    '　備考：
    '-----------------------------------------------------------------------
    Public Function funMarume(Value As Double, mr As Double, Optional Sw As Integer = 0) As Double
        Dim A As Double
        Dim B As Double
        Dim Z As Double
        Dim Y As Double

        '修正する場合は、Integer型 等に代入するとオーバーフローする事があるので注意
        If lb.丸めSw < 0 Then funMarume = Value : Exit Function '####オーバーフローする事があるので
        If Sw = 9 Then funMarume = Value : Exit Function

        Value = Value / mr

        'マイナスの数値を計算する場合
        If Value < 0 Then
            Y = -1
            Value = Value * -1
        Else
            Y = 1
        End If

        Select Case Sw

            Case 0          ' 四捨五入
                ' With lb.丸めSw = 1, a fraction within 0.0001 of one half goes to the even
                ' neighbour: 2.5 gives 2 and 3.5 gives 4.
                If lb.丸めSw = 1 Then
                    Z = Value - Fix(Value)
                    If Z > 0.4999 And Z < 0.5001 Then
                        If Fix(Value) Mod 2 = 0 Then
                            B = Fix(Value)
                        Else
                            B = Fix(Value) + 1
                        End If
                    Else
                        ' The tiny term scales with the size of Value (1e-15 for 2.5), so a half
                        ' stored just under .5 still rounds up.
                        Value = Value + 0.5 + 1 / (10 ^ (15 - Int(Log10(Value))))
                        B = Fix(Value)
                    End If
                Else
                    B = Int(Value + 0.5 + 1 / (10 ^ (15 - Int(Log10(Value)))))
                End If
            ' The first decimal decides: 2.6 goes to 3, and an exact .5 moves only an odd integer
            ' part up, so 2.5 stays 2 and 3.5 gives 4.
            Case 4          ' ５捨６入
                B = Int(Value + 0.001)
                A = Int(Value * 10 + 0.001)
                If funFmod(A, 10) = 5 Then
                    If funFmod(B, 2) <> 0 Then B = B + 1
                ElseIf funFmod(A, 10) > 5 Then
                    B = B + 1
                End If
            Case 1          ' 切り捨て
                ' The 0.001 tolerance lets 2.9995 truncate to 3. Case 2 subtracts it instead, so
                ' 2.0005 stays 2 while 2.1 gives 3.
                B = Int(Value + 0.001)
            Case 2          ' 切り上げ
                B = Int(Value - 0.001) + 1
        End Select

        ' Any Sw other than 0, 1, 2 or 4 leaves B at 0. Example: 123.4 with mr 10 and Sw 0 gives
        ' 12.34, which rounds to 12 and is returned as 120.
        funMarume = B * Y * mr

    End Function

    Public Function funFmod(X As Double, y As Double) As Double
        Dim n As Double
        ' n is Double, so a large quotient does not overflow. The result takes
        ' the sign of y: funFmod(-7, 3) is 2.
        n = Int(X / y)
        funFmod = X - n * y
    End Function

    Public Function Log10(X As Double)
        ' Zero returns 0 rather than negative infinity, so funMarume and SKeta can pass zero.
        If X = 0 Then Log10 = 0.0 : Exit Function
        Log10 = Math.Log(X) / Math.Log(10)
    End Function

    Public Function SKeta(X As Double) As Integer
        If X = 0 Then SKeta = 0 : Exit Function
        X = Math.Abs(X)
        ' For 123 this gives Int(2.09) + 1 = 3 digits. Values below 1 give 0 or less.
        SKeta = Int(Log10(X + 1 / 10 ^ (14 - Int(Log10(X))))) + 1
    End Function

    Public Sub Keta10(VB As Double, ByRef VA As Double, ByRef KT As Integer)
        ' Splits VB into a mantissa and a power of ten: 1234 gives KT 3 and VA 1.234.
        KT = Int(Log10(VB + 1 / 10 ^ (15 - Int(Log10(VB)))))
        VA = VB / 10 ^ KT
    End Sub

End Module
