' Flood fills a closed region on the surface held in mobjDevice: it converts logical coordinates
' to pixels with XtoP and yTop, which share the origin and scale fields, then calls GDI FloodFill
' on a borrowed device context.
Imports System.Runtime.InteropServices
Public Class CPaint

    Public Class GDI
        <DllImport("gdi32.dll", EntryPoint:="FloodFill")>
        Public Shared Function FloodFill(ByVal hdc As IntPtr, ByVal nXStart As Integer, ByVal nYStart As Integer, ByVal crFill As UInt32) As Boolean
        End Function
    End Class

    Private mobjDevice As Object '表示機器オブジェクト

    Private mfSX1 As Single
    Private mfSY1 As Single
    Private mfXRatio As Single
    Private mfYRatio As Single
    Private Declare Function FloodFill Lib "gdi32" Alias "FloodFill" (ByVal hdc As Long, ByVal x As Long, ByVal y As Long, ByVal crColor As Long) As Long

    '領域塗りつぶし
    Public Sub Flood(ByVal fX As Single, ByVal fY As Single)
        Dim hdc As IntPtr 'デバイスコンテキスト
        Dim crColor As UInteger '色
        Dim g As System.Drawing.Graphics = mobjDevice.CreateGraphics
        hdc = g.GetHdc()
        crColor = CUInt(System.Drawing.ColorTranslator.ToWin32(mobjDevice.ForeColor))
        ' FloodFill treats crColor, the surface's foreground colour, as the boundary colour and
        ' paints outward from the start pixel with the brush selected into hdc.
        GDI.FloodFill(hdc, XtoP(fX), yTop(fY), crColor)
        g.ReleaseHdc(hdc)
        g.Dispose()
    End Sub

    'XをピクセルＸに
    Private Function XtoP(ByVal fX As Single) As Long
        ' Example: origin 10 and ratio 2 turn fX 15.3 into 10.6, which the Long result rounds to
        ' 11.
        XtoP = (fX - mfSX1) * mfXRatio
    End Function
    'Yを上帯調整後ピクセルＹに
    Private Function yTop(ByVal fY As Single) As Long
        yTop = (fY - mfSY1) * mfYRatio
    End Function

    Public ReadOnly Property Device() As Object
        Get
            Return mobjDevice
        End Get
    End Property


End Class
