' Print05 writes the buttress design part of the report to PRINT05.PDT in the application's Print
' folder. The file mixes form-template directives (the $ lines, which name .PFM forms and .PZK
' figures) with numbered field lines, and the routine creates each matching .PZK figure through
' drawing helpers. It runs one load pass for the normal case and, unless the study pattern is
' normal-only, a second pass for the seismic or wave case. Each pass sums the face forces that
' CenterLoad returns into shear and moment, carries them down through the C, B and A sections, and
' stores the results in LB.扶壁モーメント and LB.扶壁せん断. The later parts read those stored values and the
' per-section LB.comp検討扶壁 values to print the allowable-stress comparison, effective heights,
' effective widths and stress checks. Each figure file is opened, drawn and closed before the next
' one is created, and the main file stays open until the end.
Imports System.IO
Imports BridgeAppl
Imports BridgeAppl.LEnum
Imports BridgeAppl.mdlCalTool
Imports BridgeAppl.MdlString01
Imports BridgeAppl.mdl構造体
Imports BridgeAppl.mdl変数


Partial Module mdlPrnSub05

    ''' <summary>
    ''' Takes no arguments; all inputs come from the shared LB object and from module-level switches
    ''' such as Marume_Sw, SW_Fk_d and SW_TAU0, and the only state it writes back is the moment and
    ''' shear arrays in LB.
    ''' </summary>
    Sub Print05()
        Dim fn As Integer
        Dim ofn As Integer
        Dim PT As New CPoint

        Dim wID As Integer

        Dim i%, k%

        Dim pRect As New CRect
        Dim SZ As String

        Dim H0 As Double
        Dim HN As Double
        Dim pMAX As Double
        Dim Dm As Double
        ' Dsp holds the values of the allowable-stress table: index 0 is the normal-case moment, 1
        ' the seismic or wave moment, and 3 that moment as reduced for comparison.
        Dim Dsp(5) As Double
        Dim Dsa(5) As Double

        Dim ePe As enm荷重
        Dim drF As enmDrawFlag

        Dim i05 = 2
        ' FreeFile returns an unused file number; fn stays open for the whole routine and every
        ' report line goes through it.
        fn = FreeFile()
        FileOpen(fn, APPPATH & "\Print\PRINT05.PDT", OpenMode.Output)

        PrintLine(fn, "扶壁の設計")
        PrintLine(fn, DateTimeforPrn2(Path.GetFileNameWithoutExtension(DATAFILE)))
        PrintLine(fn, "$M0 扶壁の設計")
        PrintLine(fn, "$1  1行.pfm")
        PrintLine(fn, "$M1 設計荷重、曲げモーメント及びせん断力")
        PrintLine(fn, "$0  0行.pfm")

        ' imax is 0 when only the normal case is studied, so the loop runs once; any other pattern
        ' adds a second pass (i = 1) for the seismic or wave load.
        Dim imax As Integer = IIf(LB.検討パターン = enm地震波検討.ek_常時, 0, 1)
        For i = 0 To imax
            '-----------------------------------------------------------------------
            If i = 0 Then
                ' Both passes use form LB_502, each with its own figure file; CreatePzkFile
                ' returns a file number that the drawing calls below write into until
                ' FileClose(wID).
                PrintLine(fn, "$0  LB_502.PFM      LB_502a.PZK")
                wID = CreatePzkFile("LB_502a.pzk", "扶壁の設計 設計荷重 常時", 40, 21)
                PrintLine(fn, "001 ａ）常時")
                PT.y = 500
            ElseIf i = 1 Then
                PrintLine(fn, "$1  LB_502.PFM      LB_502b.PZK")
                wID = CreatePzkFile("LB_502b.pzk", "扶壁の設計 設計荷重 地震時", 40, 21)
                ' The heading of the second pass names the wave (引き波) case or the seismic case
                ' according to the study pattern.
                PrintLine(fn, "001 " & IIf(LB.検討パターン = enm地震波検討.ek_引き波検討, "ｂ）引き波時", "ｂ）地震時"))
                PT.y = 500
            End If

            ' ePe is the load record for this pass and feeds the elevation lookups below.
            ePe = LB.Target荷重(IIf(i = 0, enm荷重番号.eno常時, enm荷重番号.eno非常時))

            PT.x = 1000
            ' Subtracting 据付高 makes HN and H0 relative to the base slab top, e.g. a top elevation
            ' of 5.2 with 据付高 1.0 gives HN = 4.2.
            HN = LB.標高Max(ePe, 1) - LB.据付高() '底版上面より
            H0 = LB.標高Min(ePe) - LB.据付高()   '底版上面より
            Select Case LB.検討パターン
                Case enm地震波検討.ek_常時
                    ' The peak pressure is the maximum earth pressure plus the residual water
                    ' pressure. The seismic case adds dsP1 when DsSw = 1. The wave case adds the
                    ' wave pressure, and it includes residual water only when 残留水圧考慮 is set.
                    pMAX = LB.荷重土圧Max(enm荷重.ekj常時) + LB.荷重残留水圧Max()

                Case enm地震波検討.ek_地震時
                    pMAX = LB.荷重土圧Max(enm荷重.ekj地震時) + LB.荷重残留水圧Max()
                    If mdl変数.LB.DsSw = 1 Then
                        'Ds算出 (湛水位)
                        Dim dsK As Double, dsP1 As Double
                        ' DousuiK is evaluated at the installation height; only its second output,
                        ' dsP1, is used.
                        Call LB.DousuiK(LB.据付高(), dsK, dsP1)
                        pMAX = pMAX + dsP1
                    Else
                    End If

                Case enm地震波検討.ek_引き波検討
                    If Not LB.残留水圧考慮 Then
                        pMAX = LB.荷重土圧Max(enm荷重.ekj引波時) + LB.荷重引波圧Max
                    Else
                        pMAX = LB.荷重土圧Max(enm荷重.ekj引波時) + LB.荷重残留水圧Max + LB.荷重引波圧Max
                    End If

            End Select
            ' pRect packs the pressure range 0 to pMAX and the height range H0 to HN that are
            ' passed to CenterLoad.
            pRect.f(0, HN, pMAX, H0)
            ' A new face list is made for each pass; each entry supplies formula text, force h, y,
            ' moment and a height H0 that the section cuts below test against.
            Dim oFaceList As New CFaceList

            If i = 0 Then
                ' CenterLoad both draws the load figure into wID and fills oFaceList; the last
                ' argument is 1 for the normal pass and 0 for the other.
                Call CenterLoad(wID, oFaceList, PT, 2500, 1500, pRect, enm荷重番号.eno常時, 1)

            ElseIf i = 1 Then
                Call CenterLoad(wID, oFaceList, PT, 2500, 1500, pRect, enm荷重番号.eno非常時, 0)

            End If
            ' The figure is closed before the face table is printed, so the next pass's
            ' CreatePzkFile starts on a fresh file.
            FileClose(wID)
            PrintLine(fn, "$0  LB_510.PFM")

'*********************************************************
            Dim FirstKome = True
            ' flgFuku01 and flgFuku02 let each section cut (C, then B) happen at most once per
            ' pass; FirstKome forces the full header form LB_511 on the first row and again on the
            ' first row after each cut.
            Dim flgFuku01 = False
            Dim flgFuku02 = False

            ' Sx and Mx are running totals of force and moment down the face list; after a cut, Mx
            ' is replaced by the transferred moment while Sx keeps accumulating.
            Dim Sx = 0.0
            Dim Mx = 0.0
            ' ofn numbers the ordinary faces 1, 2, 3 and restarts each pass; a face of type 5
            ' prints Ｐ and does not use up a number.
            ofn = 0

            For k = 0 To oFaceList.Count - 1
                ' With fewer than 13 faces every row uses LB_511; longer lists use LB_515 for the
                ' continuation rows.
                If oFaceList.Count < 13 Or FirstKome Then
                    PrintLine(fn, "$0  LB_511.PFM")
                    FirstKome = False
                Else
                    PrintLine(fn, "$0  LB_515.PFM")
                End If
                If oFaceList(k) = 5 Then
                    PrintLine(fn, "001  Ｐ")
                Else
                    PrintLine(fn, "001  " & Format2(ofn + 1, "#0"))
                    ofn += 1
                End If
                ' Fields 002 to 005 are the formula text, force h, y and moment of face k.
                PrintLine(fn, "002 " & oFaceList.計算式(k))
                PrintLine(fn, "003 " & Format2(oFaceList.h(k)))
                PrintLine(fn, "004 " & Format2(oFaceList.y(k)))
                PrintLine(fn, "005 " & Format2(oFaceList.Moment(k)))

                Sx += oFaceList.h(k)
                Mx += oFaceList.Moment(k)

                'First Fukuheki
                If LB.検討扶壁(1) + LB.据付高() + LB.寸法(enm寸法.esz底版厚) > oFaceList.H0(k + 1) _
                AndAlso Not flgFuku01 _
                AndAlso LB.検討扶壁(1) > 0.0000000001 Then
                    ' This block runs once, on the first face whose next-face height H0(k+1) is
                    ' below the C section level 検討扶壁(1) + 据付高 + 底版厚, and only if that section
                    ' height is above 1e-10.
                    Dim s01 As Double, ss As Double, d1 As Double, a02 As Double, b02 As Double
                    Dim a2 As Double, b2 As Double
                    ' A Pdw row is added only when the pattern value is 1 on the second pass and
                    ' DsSw = 1; Dousui is evaluated at the section height ss and fills s01, a02,
                    ' a2, b02 and b2 by reference.
                    If LB.検討パターン = 1 And i = 1 Then
                        '地震時
                        If mdl変数.LB.DsSw = 1 Then
                            '地震・液状化検討時
                            ss = LB.据付高() + LB.寸法(enm寸法.esz底版厚) + LB.検討扶壁(1)
                            Call LB.Dousui(ss, s01, a02, a2, b02, b2, 1)
                            ' A Pdw coefficient s01 of 0.001 or less counts as none, so the stored
                            ' values stay plain Sx and Mx and no Pdw row is printed.
                            If s01 > 0.001 Then
                                '図表が変更になる 条件がクリアされた時に表示
                                If oFaceList.Count < 13 Or FirstKome Then
                                    PrintLine(fn, "$0  LB_511.PFM")
                                Else
                                    PrintLine(fn, "$0  LB_515.PFM")
                                End If
                                PrintLine(fn, "001 " & "Pdw")
                                PrintLine(fn, "002       " & Format2(s01, "##0.000") & " x " & Format2(a2, "#0.000"))
                                PrintLine(fn, "003 " & Format2(a02))
                                PrintLine(fn, "004 " & Format2(b02))
                                PrintLine(fn, "005 " & Format2(b2))

                                ' The stored C-section results include the Pdw force a02 and
                                ' moment b2, while the base row printed below shows Sx and Mx
                                ' without them.
                                LB.扶壁モーメント(i, 0) = Mx + b2
                                LB.扶壁せん断(i, 0) = Sx + a02

                                PrintLine(fn, "$0  LB_516.PFM")
                                PrintLine(fn, "007 " & Format2(LB.扶壁せん断(i, 0)))
                                PrintLine(fn, "008 " & Format2(LB.扶壁モーメント(i, 0)))

                            Else
                                LB.扶壁モーメント(i, 0) = Mx
                                LB.扶壁せん断(i, 0) = Sx
                                PrintLine(fn, "$0  LB_512.PFM")
                            End If
                        Else
                            LB.扶壁モーメント(i, 0) = Mx
                            LB.扶壁せん断(i, 0) = Sx
                            PrintLine(fn, "$0  LB_512.PFM")
                        End If

                    Else
                        LB.扶壁モーメント(i, 0) = Mx
                        LB.扶壁せん断(i, 0) = Sx
                        PrintLine(fn, "$0  LB_512.PFM")

                    End If
                    ' Row Ｃ carries the section shear Sx and moment Mx; field 002 then receives
                    ' the height d1 of the resultant.
                    PrintLine(fn, "000 Ｃ ") 'C扶壁基部
                    PrintLine(fn, "001 " & Format2(Sx))
                    PrintLine(fn, "003 " & Format2(Mx))

                    ' d1 = Mx / Sx, with 0 when Sx is zero so there is no division by zero; when
                    ' Marume_Sw = 1, funMarume rounds it to 0.001.
                    d1 = IIf(Sx <> 0, Mx / Sx, 0)
                    If Marume_Sw = 1 Then d1 = funMarume(d1, 0.001, 0)
                    PrintLine(fn, "002 " & Format2(d1))

                    ' The moment is carried down to the B section: the arm grows by the gap
                    ' between the two section heights, and the moment becomes Sx times the new
                    ' arm. For example, Sx = 10 and Mx = 25 give d1 = 2.5; with 検討扶壁(1) = 3 and
                    ' 検討扶壁(0) = 1, a02 = 4.5 and b02 = 45, which replaces Mx. Any values Dousui
                    ' left in a02 and b02 are overwritten here.
                    a02 = d1 + LB.検討扶壁(1) - LB.検討扶壁(0)
                    PrintLine(fn, "005 " & Format2(a02))

                    b02 = a02 * Sx
                    If Marume_Sw = 1 Then b02 = funMarume(b02, 0.001, 0)
                    PrintLine(fn, "006 " & Format2(b02))

                    Mx = b02
                    flgFuku01 = True
                    ' Resetting FirstKome makes the next face row start a new LB_511 header after
                    ' the section block.
                    FirstKome = True
                End If

                ' This is the same cut for the B section, at 検討扶壁(0) above the base slab top; its
                ' results go to index 1 of the moment and shear arrays.
                If LB.検討扶壁(0) + LB.据付高() + LB.寸法(enm寸法.esz底版厚) > oFaceList.H0(k + 1) _
                AndAlso Not flgFuku02 _
                AndAlso LB.検討扶壁(0) > 0.0000000001 Then
                    Dim s01 As Double, ss As Double, d1 As Double, a02 As Double, b02 As Double
                    Dim a2 As Double, b2 As Double
                    If LB.検討パターン = 1 And i = 1 Then
                        '地震時
                        If mdl変数.LB.DsSw = 1 Then
                            '地震・液状化検討時
                            ss = LB.据付高() + LB.寸法(enm寸法.esz底版厚) + LB.検討扶壁(0)
                            Call LB.Dousui(ss, s01, a02, a2, b02, b2, 1)

                            If s01 > 0.001 Then
                                '図表が変更になる 条件がクリアされた時に表示
                                If oFaceList.Count < 13 OrElse FirstKome Then
                                    PrintLine(fn, "$0  LB_511.PFM")
                                Else
                                    PrintLine(fn, "$0  LB_515.PFM")
                                End If
                                PrintLine(fn, "001 " & "Pdw")
                                PrintLine(fn, "002       " & Format2(s01, "##0.000") & " x " & Format2(a2, "#0.000"))
                                PrintLine(fn, "003 " & Format2(a02))
                                PrintLine(fn, "004 " & Format2(b02))
                                PrintLine(fn, "005 " & Format2(b2))

                                LB.扶壁モーメント(i, 1) = Mx + b2
                                LB.扶壁せん断(i, 1) = Sx + a02

                                PrintLine(fn, "$0  LB_516.PFM")
                                PrintLine(fn, "007 " & Format2(LB.扶壁せん断(i, 1)))
                                PrintLine(fn, "008 " & Format2(LB.扶壁モーメント(i, 1)))

                            Else
                                LB.扶壁モーメント(i, 1) = Mx
                                LB.扶壁せん断(i, 1) = Sx
                                PrintLine(fn, "$0  LB_512.PFM")
                            End If
                        Else

                            LB.扶壁モーメント(i, 1) = Mx
                            LB.扶壁せん断(i, 1) = Sx
                            PrintLine(fn, "$0  LB_512.PFM")

                        End If
                    Else

                        LB.扶壁モーメント(i, 1) = Mx
                        LB.扶壁せん断(i, 1) = Sx
                        PrintLine(fn, "$0  LB_512.PFM")

                    End If
                    PrintLine(fn, "000 Ｂ ") 'B扶壁 基部
                    PrintLine(fn, "001 " & Format2(Sx))
                    PrintLine(fn, "003 " & Format2(Mx))

                    d1 = IIf(Sx <> 0, Mx / Sx, 0)
                    If Marume_Sw = 1 Then d1 = funMarume(d1, 0.001, 0)
                    PrintLine(fn, "002 " & Format2(d1))

                    ' The B transfer arm reaches down to the A section: d1 + 検討扶壁(0), plus the
                    ' base slab thickness when FGaiSw is not 0. For example, d1 = 2.0, 検討扶壁(0) =
                    ' 1.5 and 底版厚 = 0.8 give 3.5 or 4.3.
                    If LB.FGaiSw = 0 Then
                        a02 = d1 + LB.検討扶壁(0)
                    Else
                        a02 = d1 + LB.検討扶壁(0) + LB.寸法(enm寸法.esz底版厚)
                    End If
                    PrintLine(fn, "005 " & Format2(a02))

                    b02 = a02 * Sx
                    If Marume_Sw = 1 Then b02 = funMarume(b02, 0.001, 0)
                    PrintLine(fn, "006 " & Format2(b02))
                    Mx = b02
                    flgFuku02 = True
                    FirstKome = True
                End If
                ' After the last face the A (base) section is finished; it stores Sx and Mx at
                ' index 2, plus the Pdw terms when the same seismic conditions hold.
                If k = oFaceList.Count - 1 Then
                    If LB.検討パターン = 1 And i = 1 Then
                        '地震時
                        If mdl変数.LB.DsSw = 1 Then
                            '地震・液状化検討時
                            Dim s01 As Double, ss As Double, d1 As Double, a02 As Double, b02 As Double
                            Dim as02 As Double, bs02 As Double
                            ' The A-section Pdw height is the base slab top (据付高 + 底版厚) when
                            ' FGaiSw = 0, otherwise 据付高 alone.
                            If LB.FGaiSw = 0 Then
                                s01 = LB.据付高() + LB.寸法(enm寸法.esz底版厚)
                            Else
                                s01 = LB.据付高()
                            End If

                            ' Dousui's outputs land in differently named variables here: a02 takes
                            ' the coefficient role that s01 had above, bs02 the force, as02 the
                            ' factor, and ss and d1 the last two. The threshold test therefore
                            ' uses a02, and the sums use bs02 and d1.
                            Call LB.Dousui(s01, a02, bs02, as02, ss, d1, 1)

                            If a02 > 0.001 Then
                                '図表が変更になる 条件がクリアされた時に表示
                                If oFaceList.Count < 13 OrElse FirstKome Then
                                    PrintLine(fn, "$0  LB_511.PFM")
                                Else
                                    PrintLine(fn, "$0  LB_515.PFM")
                                End If
                                PrintLine(fn, "001 " & "Pdw")
                                PrintLine(fn, "002       " & Format2(a02, "##0.000") & " x " & Format2(as02, "#0.000"))
                                PrintLine(fn, "003 " & Format2(bs02))
                                PrintLine(fn, "004 " & Format2(ss))
                                PrintLine(fn, "005 " & Format2(d1))

                                LB.扶壁モーメント(i, 2) = Mx + d1
                                LB.扶壁せん断(i, 2) = Sx + bs02

                            Else
                                LB.扶壁モーメント(i, 2) = Mx
                                LB.扶壁せん断(i, 2) = Sx

                            End If
                        Else

                            LB.扶壁モーメント(i, 2) = Mx
                            LB.扶壁せん断(i, 2) = Sx

                        End If

                    Else

                        LB.扶壁モーメント(i, 2) = Mx
                        LB.扶壁せん断(i, 2) = Sx

                    End If
                    ' LB_513 prints the A-section shear and moment from the stored arrays, so they
                    ' include Pdw when it applied, unlike the Ｃ and Ｂ rows.
                    PrintLine(fn, "$0  LB_513.PFM") 'A扶壁 基部

                    PrintLine(fn, "001 " & Format2(LB.扶壁せん断(i, 2)))
                    PrintLine(fn, "002 " & Format2(LB.扶壁モーメント(i, 2)))
                End If
            Next k
            ' $H closes the table of this pass before the next pass or the allowable-stress part.
            PrintLine(fn, "$H")
        Next i
        '*********************************************************

        '************ 許容応力度及び係数出力部分 **********************************

        If LB.検討パターン > 0 Then
            ' This part is printed only when a seismic or wave pass ran (pattern above 0); pattern
            ' 2 uses forms LB_523/LB_524, other patterns LB_520/LB_521.
            If LB.検討パターン = 2 Then
                PrintLine(fn, "$1  LB_523.PFM")
                PrintLine(fn, "001  常  時 ")
            Else
                PrintLine(fn, "$1  LB_520.PFM")
                PrintLine(fn, "001  常  時 ")
            End If

            ' Section k reads array index 2 - k, so k = 0 is A (base), 1 is B and 2 is C, matching
            ' the labels printed below.
            For k = 0 To LB.検討扶壁数 - 1
                Dsp(0) = (LB.扶壁モーメント(0, 2 - k)) '常時
                Dsp(1) = (LB.扶壁モーメント(1, 2 - k)) '地震時
                If LB.検討パターン = 2 Then
                    PrintLine(fn, "$0  LB_524.PFM")
                    Dsp(3) = (Dsp(1))
                Else
                    PrintLine(fn, "$0  LB_521.PFM")
                    ' Outside pattern 2 the seismic moment is divided by 1.5 before the
                    ' comparison; e.g. 30.0 becomes 20.0 and Judgment compares the normal moment
                    ' 18.0 against it. Pattern 2 compares against the wave moment unchanged.
                    Dsp(3) = (Dsp(1) / 1.5) '常時
                End If

                If Marume_Sw = 1 Then Dsp(3) = funMarume(Dsp(3), 0.001, 0)

                If k = 0 Then
                    PrintLine(fn, "001  Ａ断面")
                ElseIf k = 1 Then
                    PrintLine(fn, "001  Ｂ断面")
                Else
                    PrintLine(fn, "001  Ｃ断面")
                End If

                PrintLine(fn, "002 " & Format2(Dsp(0)))
                PrintLine(fn, "003 " & Judgment(Dsp(0), Dsp(3)))
                PrintLine(fn, "004 " & Format2(Dsp(1)))
                PrintLine(fn, "005 " & Format2(Dsp(3)))
            Next
            PrintLine(fn, "$0  LB_522.PFM")
        End If

        '************************************************************************
        PrintLine(fn, "$M1 扶壁の有効高さ")

        ' The effective-height layout depends on shape and design standard: a shape other than 2
        ' with standard 1 gives the angled-wall forms (LB_525 or LB_529, chosen by SW_Fk_d), and
        ' all other cases give LB_527.
        If LB.形状種類 <> 2 And LB.設計基準仕様 = 1 Then

            If SW_Fk_d = 1 Then
                PrintLine(fn, "$1  LB_525A.PFM     LB_525.PZK")

                '図面出力の処理
                wID = CreatePzkFile("LB_525.PZK", "扶壁の設計 扶壁の有効高さ", 45, 27)

                PT.x = 600
                PT.y = 700

                pRect.f(0, LB.寸法(enm寸法.esz全高さ), LB.寸法(enm寸法.esz全奥行), 0)
                drF = enmDrawFlag.eflgShowBeta Or enmDrawFlag.FlgShowFuku
                Call BlockSide(wID, PT, 1500, 1500, pRect, enm調整種類.eat左下,
                   drF)

                FileClose(wID)

                ' The angle 背角 is stored in radians and converted to degrees for display, e.g. 0.2
                ' rad prints as 11.459.
                Dm = LB.寸法(enm寸法.eszC扶壁背角) * 180 / Math.PI

                SZ = "002 " & Format2(Dm, "#0.000")
                PrintLine(fn, SZ)
                Dm = LB.寸法(enm寸法.esz前壁厚)
                SZ = "003 " & Format(Dm, "0.000")
                PrintLine(fn, SZ)
                ' The wall thickness measured along the slope is 前壁厚 / cos(angle), e.g. 0.5 /
                ' cos(0.2) ≈ 0.510 before rounding.
                Dm = LB.寸法(enm寸法.esz前壁厚) / Math.Cos(LB.寸法(enm寸法.eszC扶壁背角))
                If Marume_Sw = 1 Then Dm = funMarume(Dm, 0.001, 0)

                SZ = "004 " & Format(Dm, "0.000")
                PrintLine(fn, SZ)
                PrintLine(fn, "$0  LB_525B.PFM")

                ' One LB_525C block is written per checked section, labelled d1, d2 and so on.
                For k = 0 To LB.検討扶壁数 - 1
                    PrintLine(fn, "$0  LB_525C.PFM")
                    PrintLine(fn, "000 d" & Format(k + 1, "# "))

                    Dm = (LB.comp検討扶壁(k, enm検討扶壁.ekc有効高1))
                    SZ = "001 " & Format2(Dm, "##0.0")
                    PrintLine(fn, SZ)
                    Dm = (LB.comp検討扶壁(k, enm検討扶壁.ekc有効高2))
                    SZ = "002 " & Format2(Dm, "#0.000")
                    PrintLine(fn, SZ)
                    Dm = (LB.comp検討扶壁(k, enm検討扶壁.ekc有効高3))
                    SZ = "003 " & Format2(Dm, "#0.0")
                    PrintLine(fn, SZ)
                    Dm = (LB.comp検討扶壁(k, enm検討扶壁.ekc有効高4))
                    SZ = "004 " & Format2(Dm, "#0")
                    PrintLine(fn, SZ)

                    Dm = (LB.comp検討扶壁(k, enm検討扶壁.ekc有効高))
                    SZ = "005 " & Format2(Dm, "##0.0")
                    PrintLine(fn, SZ)
                Next k
            Else
                PrintLine(fn, "$1  LB_529B.PFM     LB_529.PZK")

                '図面出力の処理
                wID = CreatePzkFile("LB_529.PZK", "扶壁の設計 扶壁の有効高さ", 45, 49)

                PT.x = 600
                PT.y = 700

                pRect.f(0, LB.寸法(enm寸法.esz全高さ), LB.寸法(enm寸法.esz全奥行), 0)
                drF = enmDrawFlag.FlgShowJikuKaku Or enmDrawFlag.FlgShowFuku
                Call BlockSide(wID, PT, 1500, 1500, pRect, enm調整種類.eat左下,
                   drF)

                '------------------------------------------------------------------------------

                PT.x = 600
                PT.y = 2200 + 900
                drF = enmDrawFlag.eflgShowBeta Or enmDrawFlag.FlgShowFuku
                Call BlockTop(wID, PT, 1500, 1500, CType(10, enm調整種類),
                    drF)

                FileClose(wID)

                Dm = LB.寸法(enm寸法.eszC扶壁背角) * 180 / Math.PI
                SZ = "002 " & Format2(Dm, "#0.000°")
                PrintLine(fn, SZ)

                ' Each section uses a block of ten field numbers: section 0 fills 11 to 15,
                ' section 1 fills 21 to 25. The lines print d' and then d = d' − t'/2 with their
                ' values.
                For k = 0 To LB.検討扶壁数 - 1

                    PrintLine(fn, Format(11 + k * 10, "00  ") & "d" & Format(k + 1, "0") & " =" & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc有効高1), "###0.0") & " x cosα - d" & Format(k + 1, "0") & "'")
                    PrintLine(fn, Format(12 + k * 10, "00  ") & "=" & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc有効高2), "###0.0") & " - " & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekcかぶり), "##0.0") & "  =" & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc有効高4), "###0.0") & " (cm)")
                    PrintLine(fn, Format(13 + k * 10, "00  ") & "(有効高さ)")

                    PrintLine(fn, Format(14 + k * 10, "00  ") & "d = d" & Format(k + 1, "0") & " - t'/2")
                    PrintLine(fn, Format(15 + k * 10, "00  ") & "=" & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc有効高4), "###0.0") & " -" & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc有効高3), "##0.0") & "/2 =" & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc有効高), "###0.0") & " (cm)")
                Next k
            End If
            i05 += 1
        Else
            PrintLine(fn, "$1  LB_527A.PFM     LB_527.PZK")

            wID = CreatePzkFile("LB_527.PZK", "扶壁の設計 扶壁の有効高さ", 45, 26)
            PT.x = 600
            PT.y = 700
            pRect.f(0, LB.寸法(enm寸法.esz全高さ), LB.寸法(enm寸法.esz全奥行), 0)
            drF = enmDrawFlag.FlgShowEndKaku Or enmDrawFlag.FlgShowFuku
            Call BlockSide(wID, PT, 1500, 1500, pRect, enm調整種類.eat左下,
               drF)
            FileClose(wID)
            For k = 0 To LB.検討扶壁数 - 1
                PrintLine(fn, Format(k + 2, "000 ") & "d" & Format(k + 1, "#") & " = " & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc版厚), "##0.0") & " - " & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekcかぶり), "#0.0") & " = " & Format2(LB.comp検討扶壁(k, enm検討扶壁.ekc有効高), "##0.0") & "  (cm)")
            Next k
            i05 += 1
        End If
        '--------------------------------------------------

        If LB.NFhk = 1 And LB.かぶり(11) < 0.00001 Then
            ' The effective-width page is added only when NFhk = 1 and かぶり(11) is below 1e-5;
            ' FhkBe then chooses between the LB_526D/figureF53 layout and the LB_526B/figureF54
            ' layout.
            PrintLine(fn, "$0  2行.PFM")
            PrintLine(fn, "$M1 扶壁の有効高さ")
            If LB.FhkBe = 0 Then
                PrintLine(fn, "$0  LB_526D.PFM     LB_526.PZK")

                '図面出力の処理
                wID = CreatePzkFile("LB_526.PZK", "扶壁の設計 応力度計算（凡例）", 40, 20)
                PT.x = 300
                PT.y = 200
                pRect.f(0, 1000, 1500, 0)

                Call mdlFigure50.figureF53(wID, PT, 1500, 1200, pRect)

                FileClose(wID)
                For k = 0 To LB.検討扶壁数 - 1
                    PrintLine(fn, "$0  LB_526E.PFM")

                    ' These rows use two-digit field numbers (00, 02 to 08), unlike the
                    ' three-digit fields of the other forms.
                    PrintLine(fn, "00  be" & Format(k + 1, "#"))
                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe2)
                    PrintLine(fn, "02  " & Format2(Dm, "##0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe4)
                    PrintLine(fn, "03  " & Format2(Dm, "##0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe0)
                    PrintLine(fn, "04  " & Format2(Dm, "##0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe1)
                    PrintLine(fn, "05  " & Format2(Dm, "#0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe3)
                    PrintLine(fn, "06  " & Format2(Dm, "##0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe5)
                    PrintLine(fn, "07  " & Format2(Dm, "##0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc単位巾)
                    PrintLine(fn, "08  " & Format2(Dm, "##0.0"))
                Next k

            Else
                PrintLine(fn, "$0  LB_526B.PFM     LB_526.PZK")
                ' 扶壁間長 is multiplied by 100 before printing, the same factor applied to the other
                ' 寸法 lengths printed in this report.
                Dm = LB.寸法(enm寸法.esz扶壁間長) * 100
                PrintLine(fn, "002 " & Format2(Dm, "##0.0"))
                '図面出力の処理
                wID = CreatePzkFile("LB_526.PZK", "扶壁の設計 応力度計算（凡例）", 40, 20)
                PT.x = 300
                PT.y = 200
                pRect.f(0, 1000, 1500, 0)
                Call mdlFigure50.figureF54(wID, PT, 1500, 1200, pRect)
                FileClose(wID)
                For k = 0 To LB.検討扶壁数 - 1
                    PrintLine(fn, "$0  LB_526C.PFM")
                    PrintLine(fn, "000 be" & Format(k + 1, "#"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe0)
                    PrintLine(fn, "001 " & Format2(Dm, "#0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe1)
                    PrintLine(fn, "002 " & Format2(Dm, "#0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe2)
                    PrintLine(fn, "003 " & Format2(Dm, "###0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcBe3)
                    PrintLine(fn, "004 " & Format2(Dm, "##0.0"))

                    Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc単位巾)
                    PrintLine(fn, "005 " & Format2(Dm, "##0.0"))

                Next k
            End If
            i05 += 1
        End If

        '****************************************************************

        PrintLine(fn, "$M1 応力度計算")
        ' A shape other than 2 with standard 0 uses the A stress forms and a legend that also gets
        ' a square-root symbol; otherwise the B forms are used. SW_TAU0 = 1 selects the LB_530
        ' forms, which match the extra 周長 and τ0 fields printed at the end.
        If LB.形状種類 <> 2 And LB.設計基準仕様 = 0 Then
            If SW_TAU0 = 1 Then
                PrintLine(fn, "$1  LB_530A.PFM     LB_530.PZK")
            Else
                PrintLine(fn, "$1  LB_531A.PFM     LB_530.PZK")
            End If

            wID = CreatePzkFile("LB_530.PZK", "扶壁の設計 応力度計算（凡例）", 40, 15)
            PT.x = 300
            PT.y = 300
            pRect.f(0, 1000, 1000, 0)

            Call mdlFigure50.figureF52(wID, PT, 1200, 1200, pRect)

            ' Symbolkakko and SymbolSqrt add bracket and root glyphs at fixed positions on the
            ' legend; the lower bracket sits at 4200 here and at 4100 in the other branch.
            PT.x = 1075
            PT.y = 2300
            Call Symbolkakko(wID, PT, 450, 300)

            PT.x = 1075
            PT.y = 4200
            Call Symbolkakko(wID, PT, 150, 300)

            PT.x = 3100
            PT.y = 2100
            Call SymbolSqrt(wID, PT, 550, 120)
            FileClose(wID)

        Else
            If SW_TAU0 = 1 Then
                PrintLine(fn, "$1  LB_530B.PFM     LB_530.PZK")
            Else
                PrintLine(fn, "$1  LB_531B.PFM     LB_530.PZK")
            End If

            wID = CreatePzkFile("LB_530.PZK", "扶壁の設計 応力度計算（凡例）", 40, 50)
            PT.x = 300
            PT.y = 300
            pRect.f(0, 1000, 1000, 0)

            Call mdlFigure50.figureF52(wID, PT, 1200, 1200, pRect)

            PT.x = 1075
            PT.y = 2300
            Call Symbolkakko(wID, PT, 450, 300)

            PT.x = 1075
            PT.y = 4100
            Call Symbolkakko(wID, PT, 150, 300)

            FileClose(wID)

        End If

        ' The stress form is chosen by the number of checked sections: 3, 2, or any other count.
        If LB.形状種類 <> 2 And LB.設計基準仕様 = 0 Then
            If LB.検討扶壁数 = 3 Then
                PrintLine(fn, "$1  LB_540A.PFM")

            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(fn, "$1  LB_540B.PFM")

            Else
                PrintLine(fn, "$1  LB_540C.PFM")

            End If

        Else
            If LB.検討扶壁数 = 3 Then
                PrintLine(fn, "$1  LB_541A.PFM")

            ElseIf LB.検討扶壁数 = 2 Then
                PrintLine(fn, "$1  LB_541B.PFM")

            Else
                PrintLine(fn, "$1  LB_541C.PFM")

            End If

        End If

        ' Header fields 012 and 014 hold 許容応力度(4) and the second front wall thickness scaled by
        ' 100.
        Dm = LB.許容応力度(4)
        PrintLine(fn, "012 " & Format2(Dm, "   ###0.0"))
        Dm = LB.寸法(enm寸法.esz前壁厚2) * 100
        PrintLine(fn, "014 " & Format2(Dm, "   ###0.0"))

        ' Section k offsets its field numbers by 20 * k, so section 0 writes 011 to 029 and
        ' section 1 writes 031 to 049.
        For k = 0 To LB.検討扶壁数 - 1
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcモーメント)
            PrintLine(fn, Format(11 + 20 * k, "000 ") & Format2(Dm, "#####.000"))

            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc有効高)
            PrintLine(fn, Format(13 + 20 * k, "000 ") & Format2(Dm, "    ##0.0"))

            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc鉄筋量)
            PrintLine(fn, Format(15 + 20 * k, "000 ") & Format2(Dm, "  ##0.000"))


            PrintLine(fn, Format(k * 20 + 16, "000 ") & 鉄筋径(LB.扶壁鉄筋種別(k, 0), eti鉄筋Info.呼称))
            PrintLine(fn, Format(k * 20 + 17, "000 ") & Format2(LB.扶壁鉄筋本数(k, 0), "##0"))

            ' Reinforcement layers 1 and 2 are printed only when their bar count is above zero.
            If LB.扶壁鉄筋本数(k, 1) > 0 Then
                PrintLine(fn, Format(k * 20 + 26, "000 ") & 鉄筋径(LB.扶壁鉄筋種別(k, 1), eti鉄筋Info.呼称))
                PrintLine(fn, Format(k * 20 + 27, "000 ") & Format2(LB.扶壁鉄筋本数(k, 1), "##0"))
            Else
                ' Here "---" sits inside the format pattern, so Format yields the number followed
                ' by the dashes, e.g. 026 ---, which fills the field when a layer has no bars.
                PrintLine(fn, Format(k * 20 + 26, "000 " & "---"))
                PrintLine(fn, Format(k * 20 + 27, "000 " & "---"))
            End If

            If LB.扶壁鉄筋本数(k, 2) > 0 Then
                PrintLine(fn, Format(k * 20 + 28, "000 ") & 鉄筋径(LB.扶壁鉄筋種別(k, 2), eti鉄筋Info.呼称))
                PrintLine(fn, Format(k * 20 + 29, "000 ") & Format2(LB.扶壁鉄筋本数(k, 2), "##0"))
            Else
                PrintLine(fn, Format(k * 20 + 28, "000 " & "---"))
                PrintLine(fn, Format(k * 20 + 29, "000 " & "---"))
            End If

            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc断面積1)
            PrintLine(fn, Format(18 + 20 * k, "000 ") & Format2(Dm, "   ##0.00"))


            Dm = (LB.comp検討扶壁(k, enm検討扶壁.ekc扶壁高))
            PrintLine(fn, Format(19 + 20 * k, "000 ") & Format2(Dm, "   ##0.00"))


            Dm = (LB.comp検討扶壁(k, enm検討扶壁.ekc扶壁長))
            PrintLine(fn, Format(20 + 20 * k, "000 ") & Format2(Dm, "   ##0.00"))


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc断面積)
            PrintLine(fn, Format(21 + 20 * k, "000 ") & Format2(Dm, "  ##0.000"))


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc単位巾)
            PrintLine(fn, Format(22 + 20 * k, "000 ") & Format2(Dm, "   ####.0"))


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc中立軸位置)
            PrintLine(fn, Format(24 + 20 * k, "000 ") & Format2(Dm, "##0.00"))
            ' Mid picks one of ＞＝＜ by the sign of (前壁厚 × 100 − neutral axis position) plus 2. With
            ' thickness 30 and axis 25 the sign is 1, so character 3, ＜, is printed; a negative
            ' difference prints ＞ and equality prints ＝.
            PrintLine(fn, Format(25 + 20 * k, "000 ") & Mid("＞＝＜", (Math.Sign(LB.寸法(enm寸法.esz前壁厚) * 100 - (LB.comp検討扶壁(k, enm検討扶壁.ekc中立軸位置))) + 2), 1))
        Next k

        '***************************
        If LB.検討扶壁数 = 3 Then
            ' The stress-check form is chosen by section count and SW_TAU0, as with the forms
            ' above.
            If SW_TAU0 = 1 Then
                PrintLine(fn, "$1  LB_550A.PFM")
            Else
                PrintLine(fn, "$1  LB_551A.PFM")
            End If
        ElseIf LB.検討扶壁数 = 2 Then
            If SW_TAU0 = 1 Then
                PrintLine(fn, "$1  LB_550B.PFM")
            Else
                PrintLine(fn, "$1  LB_551B.PFM")
            End If
        Else
            If SW_TAU0 = 1 Then
                PrintLine(fn, "$1  LB_550C.PFM")
            Else
                PrintLine(fn, "$1  LB_551C.PFM")
            End If
        End If
        ' Allowable stresses 4, 1 and 7 are always printed; index 3 is printed only with SW_TAU0 =
        ' 1, alongside the τ0 fields.
        PrintLine(fn, "001 " & Format2(LB.許容応力度(4), "   ##0.0"))
        PrintLine(fn, "002 " & Format2(LB.許容応力度(1), "   ##0.0"))
        PrintLine(fn, "003 " & Format2(LB.許容応力度(7), "  ##0.00"))
        If SW_TAU0 = 1 Then
            PrintLine(fn, "004 " & Format2(LB.許容応力度(3), "  ##0.00"))
        End If
        ' Fields are offset by 30 per section: section 0 uses 011 to 033, section 1 uses 041 to
        ' 063.
        For k = 0 To LB.検討扶壁数 - 1
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcモーメント)
            PrintLine(fn, Format(11 + 30 * k, "000 ") & Format2(Dm, "#####.000"))
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcせん断力)
            PrintLine(fn, Format(12 + 30 * k, "000 ") & Format2(Dm, "#####.000"))
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc単位巾)
            PrintLine(fn, Format(13 + 30 * k, "000 ") & Format2(Dm, "  ####0.0"))
            Dm = LB.寸法(enm寸法.esz扶壁厚) * 100
            PrintLine(fn, Format(26 + 30 * k, "000 ") & Format2(Dm, "  ####0.0"))
            Dm = LB.寸法(enm寸法.esz前壁厚2) * 100
            PrintLine(fn, Format(27 + 30 * k, "000 ") & Format2(Dm, "  ####0.0"))


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc版厚)
            PrintLine(fn, Format(14 + 30 * k, "000 ") & Format2(Dm, "  ####0.0"))
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcかぶり)
            PrintLine(fn, Format(15 + 30 * k, "000 ") & Format2(Dm, "  ####0.0"))
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc有効高)
            PrintLine(fn, Format(16 + 30 * k, "000 ") & Format2(Dm, "  ####0.0"))

            PrintLine(fn, Format(k * 30 + 17, "000 ") & 鉄筋径(LB.扶壁鉄筋種別(k, 0), eti鉄筋Info.呼称))
            PrintLine(fn, Format(k * 30 + 18, "000 ") & Format2(LB.扶壁鉄筋本数(k, 0), "##0"))

            If LB.扶壁鉄筋本数(k, 1) > 0 Then
                PrintLine(fn, Format(k * 30 + 30, "000 ") & 鉄筋径(LB.扶壁鉄筋種別(k, 1), eti鉄筋Info.呼称))
                PrintLine(fn, Format(k * 30 + 31, "000 ") & Format2(LB.扶壁鉄筋本数(k, 1), "##0"))
            Else
                PrintLine(fn, Format(k * 30 + 30, "000 " & "---"))
                PrintLine(fn, Format(k * 30 + 31, "000 " & "---"))
            End If

            If LB.扶壁鉄筋本数(k, 2) > 0 Then
                PrintLine(fn, Format(k * 30 + 32, "000 ") & 鉄筋径(LB.扶壁鉄筋種別(k, 2), eti鉄筋Info.呼称))
                PrintLine(fn, Format(k * 30 + 33, "000 ") & Format2(LB.扶壁鉄筋本数(k, 2), "##0"))
            Else
                PrintLine(fn, Format(k * 30 + 32, "000 " & "---"))
                PrintLine(fn, Format(k * 30 + 33, "000 " & "---"))
            End If


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc断面積)
            PrintLine(fn, Format(19 + 30 * k, "000 ") & Format2(Dm, "   ###.00"))



            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc鉄筋比)
            PrintLine(fn, Format(20 + 30 * k, "000 ") & Format2(Dm, " #0.00000"))


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc中立軸比)
            PrintLine(fn, Format(21 + 30 * k, "000 ") & Format2(Dm, " #0.00000"))


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcj)
            PrintLine(fn, Format(22 + 30 * k, "000 ") & Format2(Dm, " #0.00000"))


            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcσs)
            PrintLine(fn, Format(23 + 30 * k, "000 ") & Format2(Dm, "   ###0.0"))
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcσc)
            PrintLine(fn, Format(24 + 30 * k, "000 ") & Format2(Dm, "   ###0.0"))
            Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcτc)
            PrintLine(fn, Format(25 + 30 * k, "000 ") & Format2(Dm, "   ##0.00"))
            ' 周長 and τ0 are printed only when SW_TAU0 = 1, matching the LB_550 forms chosen above.
            If SW_TAU0 = 1 Then
                Dm = LB.comp検討扶壁(k, enm検討扶壁.ekc周長)
                PrintLine(fn, Format(k * 30 + 28, "000 ") & Format2(Dm, "   ###.00"))
                Dm = LB.comp検討扶壁(k, enm検討扶壁.ekcτ0)
                PrintLine(fn, Format(k * 30 + 29, "000 ") & Format2(Dm, "   ##0.00"))
            End If
        Next k
        ' Closing fn ends the report file; every figure file was already closed right after it was
        ' drawn.
        FileClose(fn)
    End Sub

End Module
