Option Strict On
Option Explicit On

Imports System.Math

''' <summary>
''' Holds one public routine taking a PictureBox and an LEnum.enm荷重番号 value.
''' </summary>
Module mdlブロック描画

    '荷重No毎の模式図を描画
    '自己側の模式図を描画
    Public Sub GeneralDraw_Ori(ByVal rPic As PictureBox, ByVal 荷重No As LEnum.enm荷重番号)

    End Sub

End Module
