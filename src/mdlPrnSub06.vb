' Writes two plain-text report data files into the Print folder under APPPATH, one file per sub,
' each overwritten because it is opened for Output. Each file is opened with FreeFile, written one
' line at a time with PrintLine, and closed at the end. Both files start with a title, a line
' built from the data file's name, and directive lines naming layout files. Every later line is a
' zero-padded code followed by a formatted value. The values come from the shared LB and Kje
' objects, so those must already hold computed results before either sub runs.
Option Strict Off
Option Explicit On
Module mdlPrnSub06
    Public Sub Print06()
        Dim intFNo As Integer
        Dim dval As Double
        Dim pstr As String

        intFNo = FreeFile()
        FileOpen(intFNo, APPPATH & "\Print\PRINT06.PDT", OpenMode.Output)
        PrintLine(intFNo, "抜け出しの検討")
        PrintLine(intFNo, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        PrintLine(intFNo, "$M0 抜け出しに対する検討")
        PrintLine(intFNo, "$1  1行.pfm")
        PrintLine(intFNo, "$0  LB_602.PFM")

        Dim i As Integer


        ' Code 001 holds the fifth allowable-stress entry, the same value compared against each
        ' case's bar stress at the end of the loop.
        dval = LB.許容応力度(4)
        pstr = "001 " & Format2(dval, "  ###0.0")
        PrintLine(intFNo, pstr)


        ' Each of the two cases shifts its codes by 20, so case 0 uses 011 to 021 and case 1 uses
        ' 031 to 041. Codes 15 and 16 are written after 20, so the code, not the line order,
        ' identifies each value.
        For i = 0 To 1
            dval = LB.comp検討抜出(i, enm検討抜出.enk作用力)
            pstr = Format(i * 20 + 11, "000 ") & Format2(dval, " ##0.000")
            PrintLine(intFNo, pstr)

            dval = LB.comp検討抜出(i, enm検討抜出.enk作用巾)
            pstr = Format(i * 20 + 12, "000 ") & Format2(dval, " ##0.000")
            PrintLine(intFNo, pstr)

            dval = LB.comp検討抜出(i, enm検討抜出.enk抜出力)
            pstr = Format(i * 20 + 13, "000 ") & Format2(dval, " ##0.000")
            PrintLine(intFNo, pstr)

            dval = LB.comp検討抜出(i, enm検討抜出.enk必要鉄筋量)
            pstr = Format(i * 20 + 14, "000 ") & Format2(dval, " ###0.00")
            PrintLine(intFNo, pstr)

            dval = LB.comp検討抜出(i, enm検討抜出.enk列数)
            pstr = Format(i * 20 + 17, "000 ") & Format2(dval, "     ##0")
            PrintLine(intFNo, pstr)

            dval = LB.comp検討抜出(i, enm検討抜出.enk本数)
            pstr = Format(i * 20 + 18, "000 ") & Format2(dval, "     ##0")
            PrintLine(intFNo, pstr)

            dval = LB.comp検討抜出(i, enm検討抜出.enk鉄筋量)
            pstr = Format(i * 20 + 19, "000 ") & Format2(dval, " ###0.00")
            PrintLine(intFNo, pstr)

            dval = LB.comp検討抜出(i, enm検討抜出.enk鉄筋応力度)
            pstr = Format(i * 20 + 20, "000 ") & Format2(dval, "###0.0")
            PrintLine(intFNo, pstr)

            ' A single bar designation is printed when both slots hold the same type or the second
            ' slot is below 1. Otherwise both designations are printed, separated by two spaces.
            If (LB.抜出鉄筋種別(i, 0) = LB.抜出鉄筋種別(i, 1) Or LB.抜出鉄筋種別(i, 1) < 1) Then
                pstr = 鉄筋径(LB.抜出鉄筋種別(i, 0), LEnum.eti鉄筋Info.呼称)
            Else
                pstr = 鉄筋径(LB.抜出鉄筋種別(i, 0), LEnum.eti鉄筋Info.呼称) & "  " & 鉄筋径(LB.抜出鉄筋種別(i, 1), LEnum.eti鉄筋Info.呼称)
            End If
            pstr = Format(i * 20 + 15, "000 ") & pstr
            PrintLine(intFNo, pstr)

            pstr = Format(i * 20 + 16, "000 ") & Format2(LB.抜出鉄筋ピッチ(i), "   ####0")
            PrintLine(intFNo, pstr)

            ' The sign of allowable minus stress, plus 2, picks one character. For example,
            ' allowable 180 and stress 150 give Sign 1, so position 3 is "＜". Equal values give
            ' "＝", and a stress above the allowable gives "＞".
            pstr = Mid("＞＝＜", Math.Sign(LB.許容応力度(4) - LB.comp検討抜出(i, enm検討抜出.enk鉄筋応力度)) + 2, 1)
            pstr = Format(i * 20 + 21, "000 ") & pstr
            PrintLine(intFNo, pstr)
        Next

        FileClose(intFNo)
    End Sub
    Public Sub Print06G()
        Dim intFNo As Integer
        Dim i, j, k As Integer
        Dim pstr As String
        Dim dval As Double
        Dim puA(2) As Double

        '●圧縮の鉄筋量Gb_Asの設定
        If (LB.SwGb = 0) Then
            ' When SwGb is zero, both entries reuse GbA(0,0). Only indices 0 and 1 of puA are read
            ' later, as puA(j).
            puA(0) = LB.GbA(0, 0)
            puA(1) = LB.GbA(0, 0)
        Else
            puA(0) = LB.GbA(0, 0)
            puA(1) = LB.GbA(0, 1)
        End If

        intFNo = FreeFile()
        FileOpen(intFNo, APPPATH & "\Print\PRINT06G.PDT", OpenMode.Output)
        PrintLine(intFNo, "抜け出しの検討")
        PrintLine(intFNo, DateTimeforPrn2(System.IO.Path.GetFileNameWithoutExtension(DATAFILE)))
        PrintLine(intFNo, "$M0 抜け出しに対する検討")
        PrintLine(intFNo, "$1  LG_601.PFM")
        PrintLine(intFNo, "$0  LG_602.PFM")

        For i = 0 To 1
            For j = 0 To 1
                ' k runs from 0 to 3 over the four i, j pairs, and each block uses codes k*20
                ' through k*20+12. For example, i=1 and j=0 give k=2, so the codes are 40 to 52.
                k = i * 2 + j

                dval = Kje.PA(i, j)
                pstr = Format(k * 20 + 0, "00  ") & Format2(dval, "####0.000 ")
                PrintLine(intFNo, pstr)


                dval = Kje.bb(i, j)
                pstr = Format(k * 20 + 1, "00  ") & Format2(dval, "####0.000 ")
                PrintLine(intFNo, pstr)

                dval = Kje.TA(i, j)
                pstr = Format(k * 20 + 2, "00  ") & Format2(dval, "####0.000 ")
                PrintLine(intFNo, pstr)

                ' The bar name, Tp1 and Th1 are indexed by i only, so both j blocks for the same i
                ' repeat these values.
                pstr = Format(k * 20 + 3, "00  ") & 鉄筋径(Kje.Tk1(i), LEnum.eti鉄筋Info.呼称) & " "
                PrintLine(intFNo, pstr)

                dval = Kje.Tp1(i)
                pstr = Format(k * 20 + 4, "00  ") & Format2(dval, "########0 ")
                PrintLine(intFNo, pstr)

                ' Code k*20+5 always carries the constant 2, whatever the values of i and j.
                dval = 2
                pstr = Format(k * 20 + 5, "00  ") & Format2(dval, "########0 ")
                PrintLine(intFNo, pstr)

                dval = Kje.Th1(i)
                pstr = Format(k * 20 + 6, "00  ") & Format2(dval, "########0 ")
                PrintLine(intFNo, pstr)

                dval = Kje.Tas(i, j)
                pstr = Format(k * 20 + 7, "00  ") & Format2(dval, "#####0.00 ")
                PrintLine(intFNo, pstr)


                dval = puA(j)
                pstr = Format(k * 20 + 8, "00  ") & Format2(dval, "#####0.00 ")
                PrintLine(intFNo, pstr)


                dval = Kje.Nud(i, j)
                pstr = Format(k * 20 + 9, "00  ") & Format2(dval, "####0.000 ")
                PrintLine(intFNo, pstr)

                ' GiA is read with the fixed first index 0 and j, so its value repeats for both i
                ' cases.
                dval = LB.GiA(0, j)
                pstr = Format(k * 20 + 10, "00  ") & Format2(dval, "#####0.00 ")
                PrintLine(intFNo, pstr)

                ' Jd is appended as it stands, without going through Format2, so its text is not
                ' padded or given a fixed width.
                pstr = Format(k * 20 + 11, "00  ") & Kje.Jd(i, j)
                PrintLine(intFNo, pstr)

                dval = Kje.NdNud(i, j)
                pstr = Format(k * 20 + 12, "00  ") & Format2(dval, "####0.000 ")
                PrintLine(intFNo, pstr)

            Next


        Next

        FileClose(intFNo)
    End Sub
End Module
