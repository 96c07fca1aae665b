''' <summary>
''' Keeps a list of buttress sections, each coded as a block (5), rectangle (4) or triangle (any
''' other code), and turns them into load values, lever arms and moments. Clear sets the multiplier
''' LB_B and three reference levels and restarts the list. faceAdd then appends sections, fixing
''' each one's centroid height H0 and lever arm ActPos against those levels at the moment it is
''' added. h, y, Moment and 計算式 read a section back by index. G_Sendan and G_Moment scale the same
''' product by Kei and by a coefficient from LB chosen by the section's Tp.
''' </summary>
Public Class CFaceList
    ''' <summary>
    ''' Slots 0 to 30; faceAdd fills from index 0 and faceN counts the used slots, so readers take
    ''' indexes 0 to Count - 1.
    ''' </summary>
    Private face(30) As struct扶壁       '実体の配列（１から）
    Private LB_B As Double
    ''' <summary>
    ''' Reference levels set by Clear; faceAdd measures each lever arm from the first of kntC, kntB,
    ''' kntA that the centroid lies above.
    ''' </summary>
    Private kntC As Double
    Private kntB As Double
    Private kntA As Double

    Private faceN As Integer    '総数

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Must run before faceAdd, because the levels are applied when a section is added, not when it
    ''' is read. Old entries are not erased; they are overwritten as faceN restarts at 0.
    ''' </summary>
    Public Function Clear(ByVal bb As Double, ByVal Ha As Double, ByVal Hb As Double, ByVal Hc As Double)
        faceN = 0
        kntA = Ha
        kntB = Hb
        kntC = Hc
        LB_B = bb
    End Function

    Public ReadOnly Property Count() As Double
        Get
            Count = faceN
        End Get
    End Property
    ''' <summary>
    ''' Returns only the shape code Cnr of entry no, not the section itself.
    ''' </summary>
    Default Public ReadOnly Property GetFace(ByVal no As Integer) As Integer
        Get
            GetFace = face(no).Cnr
        End Get
    End Property

    '扶壁追加 （断面の大きさ、上下座標 Tp  形状の種類0:腹・1:底）
    Public Sub faceAdd(ByVal cc As Integer, ByVal pp1 As Double, ByVal hh1 As Double, ByVal hh2 As Double, ByVal Tp As Integer)
        Dim H0 As Double
        ' A section lying wholly at or below kntA is skipped, and faceN does not advance.
        If hh1 <= kntA And hh2 <= kntA Then Return
        face(faceN).Cnr = cc                    '断面の形状 5:方 4:矩 3:三角
        face(faceN).Height = Math.Abs(hh1 - hh2)
        '重心位置
        If cc = 5 Then
            face(faceN).Width = pp1
            H0 = hh1
        ElseIf cc = 4 Then
            face(faceN).Width = pp1
            H0 = (hh1 + hh2) / 2.0#
        Else
            face(faceN).Width = pp1
            H0 = (hh1 * 2 + hh2) / 3.0#
        End If

        face(faceN).H0 = H0
        ' Levels are tested from kntC down, so the first one below H0 wins; with kntA = 0, kntB =
        ' 1, kntC = 2.5 and H0 = 2, ActPos = 2 - 1 = 1.
        If H0 > kntC Then
            face(faceN).ActPos = H0 - kntC
        ElseIf H0 > kntB Then
            face(faceN).ActPos = H0 - kntB
        Else
            face(faceN).ActPos = H0 - kntA   '構造計算書のy0だからマイナスする
        End If

        '形状の種類　0:腹までの部材・1:底からの部材
        face(faceN).Tp = Tp

        faceN = faceN + 1
    End Sub
    ''' <summary>
    ''' Section size times LB_B: a block uses Width alone, a rectangle Width x Height, a triangle
    ''' half of that; e.g. a 2 x 3 triangle with LB_B 1.5 gives 4.5.
    ''' </summary>
    Public Function h(ByVal no As Integer) As Double
        Dim v As Double
        If face(no).Cnr = 5 Then
            v = face(no).Width * LB_B
        ElseIf face(no).Cnr = 4 Then
            v = face(no).Width * face(no).Height * LB_B
        Else
            v = 0.5# * face(no).Width * face(no).Height * LB_B
        End If
        If Marume_Sw = 1 Then
            h = funMarume(v, 0.001, 0)
        Else
            ' Rounds half up to three decimals, e.g. 4.5004 gives Int(4500.9) / 1000 = 4.5.
            h = Int(v * 1000 + 0.5) / 1000
        End If
    End Function
    Public Function y(ByVal no As Integer) As Double
        ' Lever arm fixed by faceAdd; it goes through funMarume only when Marume_Sw is 1, with no
        ' fallback rounding as in h.
        y = face(no).ActPos
        If Marume_Sw = 1 Then       '2015/06/05 マルメ嘘（五捨六入）
            y = funMarume(y, 0.001, 0)
        End If

    End Function

    Public Function H0(ByVal no As Integer) As Double
        H0 = face(no).H0
    End Function
    ''' <summary>
    ''' Starts from the already rounded h; with Marume_Sw = 1 the arm and the product also pass
    ''' through funMarume, otherwise the stored arm is used as is.
    ''' </summary>
    Public Function Moment(ByVal no As Integer) As Double
        If Marume_Sw = 1 Then       '2015/06/05 マルメ嘘（五捨六入）
            Moment = h(no) * funMarume(face(no).ActPos, 0.001, 0)
            Moment = funMarume(Moment, 0.001, 0)
        Else

            Moment = h(no) * face(no).ActPos
        End If
    End Function
    ''' <summary>
    ''' Builds the printable form of the product that h computes, with one branch per shape code.
    ''' </summary>
    Public Function 計算式(ByVal no As Integer) As String
        If face(no).Cnr = 5 Then
            計算式 = "      " & Format2(face(no).Width, "##0.000") & " x" _
                            & Format2(LB_B, "#0.000")
        ElseIf face(no).Cnr = 4 Then
            計算式 = "      " & Format2(face(no).Width, "##0.000") & " x" _
            & Format2(face(no).Height, "##0.000") & " x" & Format2(LB_B, "#0.000")
        Else
            計算式 = " 1/2 x" & Format2(face(no).Width, "##0.000") & " x" _
            & Format2(face(no).Height, "##0.000") & " x" & Format2(LB_B, "#0.000")
        End If
    End Function

    ReadOnly Property Width(ByVal no As Integer) As Double
        Get
            Return face(no).Width
        End Get
    End Property
    ReadOnly Property Height(ByVal no As Integer) As Double
        Get
            Return face(no).Height
        End Get
    End Property

    ReadOnly Property Tp(ByVal no As Integer) As Double
        Get
            Return face(no).Tp
        End Get
    End Property

    '地表面載荷用  G(j,i)*b*B(j,i)
    Public Function G_Sendan(ByVal no As Integer, ByVal item1 As Integer, ByVal item2 As Integer) As Double
        ' funMarume is applied whatever Marume_Sw holds, and Height enters for every shape code,
        ' including 5.
        Return funMarume(Kei(no) * face(no).Width * Gbf(no, item1, item2) * face(no).Height * LB_B, 0.001, 0)
    End Function
    Public Function G_Moment(ByVal no As Integer, ByVal item1 As Integer, ByVal item2 As Integer) As Double
        If Marume_Sw = 1 Then       '2015/06/05 マルメ嘘（五捨六入）
            G_Moment = G_Sendan(no, item1, item2) * funMarume(face(no).ActPos, 0.001, 0)
            G_Moment = funMarume(G_Moment, 0.001, 0)
        Else
            G_Moment = G_Sendan(no, item1, item2) * face(no).ActPos
        End If
    End Function

    '形状の係数
    Public Function Kei(ByVal no As Integer) As Double
        If face(no).Cnr = 5 Then
            Kei = 1.0#
        ElseIf face(no).Cnr = 4 Then
            Kei = 1.0#
        Else
            Kei = 0.5#
        End If
    End Function

    ''' <summary>
    ''' Tp 0, 1 and 2 select LB.GfD, LB.GfS and LB.GfK with the same two indexes; any other Tp gives
    ''' a factor of 1.
    ''' </summary>
    Public Function Gbf(ByVal no As Integer, ByVal item1 As Integer, ByVal item2 As Integer) As Double
        '形状の種類 0:腹までの部材 1:底からの部材 2:最後
        If face(no).Tp = 0 Then
            Gbf = LB.GfD(item1, item2)
        ElseIf face(no).Tp = 1 Then
            Gbf = LB.GfS(item1, item2)
        ElseIf face(no).Tp = 2 Then
            Gbf = LB.GfK(item1, item2)
        Else
            Gbf = 1
        End If
    End Function
    Private Structure struct扶壁
        Dim Cnr As Integer          '形状の種類 5:方体 4:矩形 3:三角形
        Dim Width As Double         '横幅
        Dim Height As Double        '縦幅
        Dim ActPos As Double        '重心位置
        Dim H0 As Double            '底辺からの高さ
        Dim Tp As Integer           '種類 0:腹までの部材 1:底からの部材
    End Structure
End Class
