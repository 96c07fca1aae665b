' 印刷図形の回転用（CPicGraph の PrintR。宣言だけで使われていない）
Public Class CRotator
End Class
