''' <summary>
''' Draws the general-drawing page onto a Graphics: it clears the page, resizes the main picture box
''' and records the new drawing-area bounds. It then draws the body side view, elevation marks,
''' three front load diagrams and a plan load diagram, each at a fixed position scaled by picsizeK.
''' One CRect is reshaped before each view to set that view's data range. The side view's return
''' value feeds both plan diagrams, and a second plan diagram is added in one case.
''' </summary>
Module mdlGeneral1

    ''' <summary>
    ''' 一般図３枚及び平面詳細図２枚を描画する
    ''' </summary>
    ''' <param name="graph">描画Graphics</param>
    ''' <param name="荷重No">荷重番号</param>
    Public Sub GeneralDraw(ByRef graph As System.Drawing.Graphics, ByVal 荷重No As LEnum.enm荷重番号)

        Dim p As New CPoint
        Dim figuWidth As Double                     '描画する図形の幅
        Dim figuHeight As Double                    '描画する図形の高さ
        Dim enmFlag As mdl構造体LB.enmDrawFlag      '描画物のフラグ
        Dim fuptLengthWholeJNT As Double            '底板幅
        Dim pW As Integer
        Dim pH As Integer
        Dim rect As New CRect

        graph.Clear(Color.Black)

        '縦長の描画エリアデータ設定が変更に成った為、描画エリアデータを設定する
        pW = 1800 * picsizeK
        ' The client area is fixed at 1800 × 1000 times picsizeK. The zx/zy bounds are then read
        ' back from the resized rectangle so that they match it.
        pH = 1000 * picsizeK

        frmMain.PicMain.ClientSize = New Size(pW, pH)
        zx_min = frmMain.PicMain.ClientRectangle.Left
        zx_max = frmMain.PicMain.ClientRectangle.Width
        zy_min = frmMain.PicMain.ClientRectangle.Top
        zy_max = frmMain.PicMain.ClientRectangle.Height


        '始点を入力してください。
        p.x = 500 * picsizeK
        p.y = 100 * picsizeK

        '擁壁全体（底版、側壁表示）
        figuWidth = 500 * picsizeK
        figuHeight = 400 * picsizeK
        With LB
            ' Data range: left 0, top = 盛土高 − 据付高, right = full depth, bottom 0.
            rect.f(0, .形状標高(LEnum.enm標高.ehk盛土高) - .形状標高(LEnum.enm標高.ehk据付高), .寸法(LEnum.enm寸法.esz全奥行), 0) '左上／右下
        End With
        enmFlag = mdl構造体LB.enmDrawFlag.edf本体
        '                                                      下ブーツ先長さ距離取得
        fuptLengthWholeJNT = mdlGnr01.GnrlSide(graph, p, figuHeight, figuWidth, rect, LEnum.enm調整種類.eat左下, enmFlag)

        Dim pic As New CPicGraph

        p.x = 480 * picsizeK
        p.y = 100 * picsizeK
        figuHeight = 400 * picsizeK
        figuWidth = 500 * picsizeK
        pic.SetFrame(p, figuHeight, figuWidth)
        ' Uses the body view's frame size and rect, so the elevations share its scale.
        pic.SetDataRect(rect.left, rect.top, rect.rihght, rect.bottom)
        pic.GraphFrameAdjust(LEnum.enm調整種類.eat左下, 0)

        Call mdlGnrl02.Gnrl標高(graph, pic)

        Dim l As LEnum.enm荷重
        '### 位置修正 ### 2011/02/07
        l = mdl変数.LB.Target荷重(荷重No)        '対象となる荷重を取得する

        ' Selects the load case from 検討パターン: 0 gives 常時, 1 gives 地震時, and any other value gives
        ' 引波時. IIf evaluates every branch before choosing.
        l = CInt(IIf(LB.検討パターン = 0, LEnum.enm荷重.ekj常時, _
                     IIf(LB.検討パターン = 1, _
                     LEnum.enm荷重.ekj地震時, LEnum.enm荷重.ekj引波時)))

        '地震・常時荷重の模式図を書く
        p.x = 950 * picsizeK
        p.y = 100 * picsizeK

        figuWidth = 400 * picsizeK
        figuHeight = 500 * picsizeK

        '地表面荷重は0と成るはず!!

        With LB
            ' The width of this range is the maximum earth-pressure value for the chosen case.
            rect.f(0, .形状標高(LEnum.enm標高.ehk盛土高) - .形状標高(LEnum.enm標高.ehk据付高), .荷重土圧Max模式図(l), 0) '左上／右下
        End With

        Call mdlGnrl02.GnrlFrontLoad1(graph, p, figuWidth, figuHeight, rect, 荷重No)


        '地震・常時荷重の模式図(BIG2 の時)
        p.x = 1400 * picsizeK
        p.y = 100 * picsizeK

        figuWidth = 200 * picsizeK
        figuHeight = 500 * picsizeK

        '地表面荷重は0と成るはず!!

        With LB
            ' The frame is half as wide (200 versus 400), so the pressure range is halved as well.
            rect.f(0, .形状標高(LEnum.enm標高.ehk盛土高) - .形状標高(LEnum.enm標高.ehk据付高), .荷重土圧Max模式図(l) / 2, 0) '左上／右下
        End With

        Call mdlGnrl02.GnrlFrontLoad2(graph, p, figuWidth, figuHeight, rect, 荷重No)

        '地表面荷重の模式図
        p.x = 100 * picsizeK
        p.y = 100 * picsizeK

        figuWidth = 200 * picsizeK
        figuHeight = 500 * picsizeK

        With LB
            ' Left and right are swapped compared with the views above, so this range runs from
            ' the halved maximum down to 0.
            rect.f(.荷重土圧Max模式図(l) / 2, .形状標高(LEnum.enm標高.ehk盛土高) - .形状標高(LEnum.enm標高.ehk据付高), 0, 0) '左上／右下
        End With

        Call mdlGnrl02.GnrlFrontLoad3(graph, p, figuWidth, figuHeight, rect, 荷重No)

        Dim dblw As Double
        dblw = LB.荷重地盤max
        '平面地震荷重の模式図(Mono系)
        p.x = 500 * picsizeK
        p.y = 650 * picsizeK

        figuWidth = 150 * picsizeK

        ' Across: the full depth; down: the maximum ground load.
        rect.f(0, 0, LB.寸法(LEnum.enm寸法.esz全奥行), dblw) '左上／右下

        Call mdlGnrl02.GnrldiskLoad1(graph, p, fuptLengthWholeJNT, figuWidth, rect, 荷重No)

        '常時＆揚圧力考慮モデル＆非常時荷重
        If mdl変数.LB.検討パターン = 2 And mdl変数.LB.揚圧力考慮 And 荷重No = LEnum.enm荷重番号.eno非常時 Then

            p.x = 500 * picsizeK
            p.y = 850 * picsizeK
            figuWidth = 150 * picsizeK
            rect.f(0, 0, LB.寸法(LEnum.enm寸法.esz全奥行), dblw) '左上／右下
            Call mdlGnrl02.GnrldiskLoad3(graph, p, fuptLengthWholeJNT, figuWidth, rect, 荷重No) '常時時の揚圧力模式図描画
        End If

    End Sub


End Module
