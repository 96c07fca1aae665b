' Stand-in (代替品) for the driver of the Sentinel SuperPro hardware key (a device), class Superpro.
' It answers as a machine with the driver but no key attached: the set-up calls (FormatPacket,
' Initialize, SetContactServer) succeed, FindFirstUnit returns SP_UNIT_NOT_FOUND, and every call
' that needs a key (FindNextUnit, Read, Write, Decrement) fails with the same status.
Public Class Superpro
    Private Const SP_SUCCESS As Integer = 0
    Private Const SP_UNIT_NOT_FOUND As Integer = 3

    Public Function RNBOsproFormatPacket(ByVal packetSize As Integer) As Integer
        Return SP_SUCCESS
    End Function
    Public Function RNBOsproInitialize() As Integer
        Return SP_SUCCESS
    End Function
    Public Function RNBOsproSetContactServer(ByVal serverName As String) As Integer
        Return SP_SUCCESS
    End Function
    Public Function RNBOsproFindFirstUnit(ByVal developerID As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function
    Public Function RNBOsproFindNextUnit() As Integer
        Return SP_UNIT_NOT_FOUND
    End Function
    Public Function RNBOsproRead(ByVal address As Integer, ByRef data As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function
    Public Function RNBOsproWrite(ByVal writePassword As Integer, ByVal address As Integer, ByVal data As Integer, ByVal accessCode As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function
    Public Function RNBOsproDecrement(ByVal writePassword As Integer, ByVal address As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function
End Class
