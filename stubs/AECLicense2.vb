' Stand-in (代替品) for the web licence client AECLicense2.Class1 (a licence server). It always
' refuses: login1 and logout return -1 (利用不可; not > 0 and not -99, so NetKey.DAT is never
' tried), lock and hms return False, ymd and Avoid do nothing, Get_Nic fills nothing and returns -1.
' ProtectedString/UnProtectedString decode and encode nothing: they return "".
Namespace AECLicense2
    Public Class Class1
        Public Function login1(ByVal pno As Integer, ByVal pname As String, ByVal srial As String, ByVal uid As String, ByVal upass As String, ByVal uname As String, ByVal pcno As String, ByVal lmode As Integer) As Integer
            Return -1
        End Function
        Public Function logout(ByVal pno As Integer, ByVal pname As String, ByVal srial As String, ByVal uid As String, ByVal upass As String, ByVal uname As String) As Integer
            Return -1
        End Function
        Public Function lock(ByVal pno As Integer, ByVal pname As String, ByVal srial As String, ByVal uid As String, ByVal upass As String, ByVal uname As String) As Boolean
            Return False
        End Function
        Public Sub ymd(ByVal pno As Integer, ByVal pname As String, ByVal srial As String, ByVal uid As String, ByVal upass As String, ByVal uname As String, ByRef lmd As String, ByRef tdd As String, ByRef modeFlag As Integer)
        End Sub
        Public Sub Avoid(ByVal pno As Integer, ByVal pname As String, ByVal srial As String, ByVal uid As String, ByVal upass As String, ByVal uname As String)
        End Sub
        Public Function hms(ByVal pno As Integer, ByVal pname As String, ByVal srial As String, ByVal uid As String, ByVal upass As String, ByVal uname As String, ByRef remain As Long, ByRef rtime As String, ByRef modeFlag As Integer) As Boolean
            Return False
        End Function
        Public Function Get_Nic(ByRef sNIC As String, ByRef sCardName As String) As Integer
            Return -1
        End Function
        Public Function ProtectedString(ByVal s As String) As String
            Return ""
        End Function
        Public Function UnProtectedString(ByVal s As String) As String
            Return ""
        End Function
    End Class
End Namespace
