' Creates APPPATH\Print\sFileName, writes sTitle and a line holding the two-digit width and
' height, and returns the still-open file number for the caller to finish and close.
Option Strict Off
Option Explicit On

Module mdlPrnSub90
	'一括印刷用rtfファイルの作成
	Public Function CreatePzkFile(ByVal sFileName As String, ByVal sTitle As String, ByVal vWidth As Integer, ByVal vHeight As Integer) As Integer
		Dim intFileNo As Integer
		
		intFileNo = FreeFile
		
		FileOpen(intFileNo, APPPATH & "\" & "Print\" & sFileName, OpenMode.Output)
		PrintLine(intFileNo, sTitle) ' タイトル
		PrintLine(intFileNo, Format(vWidth, "00") & Format(vHeight, " 00")) ' 印刷設定
		
		CreatePzkFile = intFileNo
	End Function
End Module
