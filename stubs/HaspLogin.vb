' Stand-in (代替品) for the HASP network key login (a licence server): funLogin always refuses
' with -1 (利用不可; not > 0 and not -99), funLogout returns -1 (no session to log out).
Module basHaspLogin
    Public Function funLogin() As Integer
        Return -1
    End Function
    Public Function funLogout() As Integer
        Return -1
    End Function
End Module
