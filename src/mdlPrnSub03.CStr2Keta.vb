' Formats an integer as text with a leading zero for single-digit values, for use as a
' two-character number field.
Option Strict Off
Option Explicit On

Imports ExcelXmlWriter
Imports ExcelXmlWriter.RowBase
Imports ExcelXmlWriter.Book
Imports OfficeOpenXml              'EPPlus
Imports OfficeOpenXml.Style.ExcelBorderStyle
Imports OfficeOpenXml.Style.ExcelFillStyle
Imports System.Math
Imports System.Convert
Partial Module mdlPrnSub03

    Function CStr2Keta(ByVal n As Integer) As String
        ' For example, 7 becomes "07" while 12 stays "12"; values above 99 keep all their digits.
        If n <= 9 Then
            CStr2Keta = "0" & CStr(n)
        Else
            CStr2Keta = CStr(n)
        End If
    End Function
End Module
