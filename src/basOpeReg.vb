' Thin wrappers that read and write string and DWORD values under HKEY_CURRENT_USER, each catching
' any exception and returning a fallback value instead.
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.Win32
Imports AECLicense2

Module basOpeReg

    ''' <summary>
    ''' Creates the subkey if needed and returns True on success or False on any error; with no
    ''' declared return type, the Boolean comes back as Object.
    ''' </summary>
    Public Function SetRegValue(ByVal strSubKey As String, ByVal strName As String, ByVal strValue As String)
        Try
            Dim rkey As RegistryKey = Registry.CurrentUser.CreateSubKey(strSubKey)
            rkey.SetValue(strName, strValue)
            rkey.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function SetRegWORD(ByVal strSubKey As String, ByVal strName As String, ByVal srcData As Integer)
        Try
            Dim rkey As RegistryKey = Registry.CurrentUser.CreateSubKey(strSubKey)
            rkey.SetValue(strName, srcData, RegistryValueKind.DWord)
            rkey.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function GetRegValue(ByVal strSubKey As String, ByVal strName As String) As String
        Try
            ' OpenSubKey yields Nothing for a missing key, so the next call throws and the result
            ' becomes an empty string.
            Dim rkey As RegistryKey = Registry.CurrentUser.OpenSubKey(strSubKey)
            GetRegValue = rkey.GetValue(strName)
            rkey.Close()
        Catch ex As Exception
            GetRegValue = ""
        End Try
    End Function

    Public Function GetRegWORD(ByVal strSubKey As String, ByVal strName As String) As Integer
        Try
            Dim rkey As RegistryKey = Registry.CurrentUser.OpenSubKey(strSubKey)
            ' A missing value gives Nothing, which converts to 0, and a non-numeric value throws
            ' and also yields 0.
            GetRegWORD = rkey.GetValue(strName)
            rkey.Close()
        Catch ex As Exception
            GetRegWORD = 0
        End Try
    End Function

End Module
