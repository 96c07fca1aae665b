' Switches the main form's working area to one section chosen from the tool strip. It first
' unchecks every section button and hides every section tab control. It then picks a branch by the
' name of the passed tab control, which sets the status-bar help text, checks the matching button
' and refreshes content that depends on other inputs: a picture chosen by the shape radio buttons,
' load tabs enabled from LB settings, and the set and order of rebar tab pages. Last, it fits the
' chosen tab control between ToolStrip2 and StatusStrip1, shows it and passes it to Tab切替Action.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub ToolStrip2ClickAction(ByVal WTab As TabControl)

        ' Everything is reset before the Select so that only the section matched below ends up
        ' checked and visible, whichever section was shown before.
        ToolStripButton設計.Checked = False
        ToolStripButton形状.Checked = False
        ToolStripButton荷重.Checked = False
        ToolStripButton検討位置.Checked = False
        ToolStripButton吊筋.Checked = False
        ToolStripButton鉄筋設計.Checked = False
        ToolStripButton模式図.Checked = False
        TabControl設計条件.Visible = False
        TabControl形状.Visible = False
        TabControl荷重.Visible = False
        TabControl検討位置.Visible = False
        TabControl吊筋.Visible = False
        TabControl鉄筋設計.Visible = False
        TabControl模式図.Visible = False

        ' Matching is by control Name. A tab control that matches no case goes to Case Else and
        ' still gets the layout, the Visible flag and the Tab切替Action call below.
        Select Case WTab.Name
            Case TabControl設計条件.Name
                'ヘルプ表示
                ToolStripStatusLabel1.Text = "設計条件を入力してください"
                ToolStripStatusLabel2.Text = ""
                ToolStripButton設計.Checked = True

                ' If none of the three shape radios is checked, the picture falls back to
                ' keijyo_1.bmp, the same file as Radio形状種類0.
                Dim strFullPath As String
                '形状表示
                If Radio形状種類0.Checked = True Then
                    strFullPath = "keijyo_1.bmp"
                ElseIf Radio形状種類1.Checked = True Then
                    strFullPath = "keijyo_2.bmp"
                ElseIf Radio形状種類2.Checked = True Then
                    strFullPath = "keijyo_3.bmp"
                Else
                    strFullPath = "keijyo_1.bmp"
                End If

                Dim IMG As System.Drawing.Image
                ' Image.FromFile throws if the bitmap is missing under APPPATH/Material. The
                ' button is then already checked but the tab control is never laid out or shown.
                IMG = System.Drawing.Image.FromFile(APPPATH & "/Material/" & strFullPath)

                ' The old image is kept and disposed only after the new one is assigned, so the
                ' control never holds a disposed image. Each visit loads a fresh file, and
                ' disposing the old image releases its file lock and GDI resources.
                Dim oldIMG As System.Drawing.Image = Pickeijyo.BackgroundImage
                Pickeijyo.BackgroundImage = IMG
                If oldIMG IsNot Nothing Then oldIMG.Dispose()
                Pickeijyo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center

            Case TabControl形状.Name
                'ヘルプ表示
                ToolStripStatusLabel1.Text = "形状寸法を入力してください"
                ToolStripStatusLabel2.Text = ""
                ToolStripButton形状.Checked = True
            Case TabControl荷重.Name

                ' Worked example: if 設計手法 is 0 and 検討パターン is 2, Pat is 2 and the Case Else branch
                ' runs. If 設計手法 is any non-zero value, Pat is forced to 1 whatever 検討パターン holds.
                Dim Pat As Integer
                If LB.設計手法 = 0 Then
                    Pat = LB.検討パターン
                Else
                    Pat = 1
                End If
                Select Case Pat
                    ' Pattern 0 disables the four optional load pages and hides all six seismic,
                    ' backwash and reaction group boxes.
                    Case 0
                        TabPage引き波波圧.Enabled = False
                        TabPage負の揚圧力.Enabled = False
                        TabPage動水圧.Enabled = False
                        TabPage前壁摩擦力他.Enabled = False
                        GroupBox土圧地震時.Visible = False
                        GroupBox土圧引き波時.Visible = False
                        GroupBox残留水圧地震時.Visible = False
                        GroupBox残留水圧引き波時.Visible = False
                        GroupBox地盤反力1.Visible = False
                        GroupBox地盤反力2.Visible = False
                    ' TabPage前壁摩擦力他 is enabled only when 設計手法 is non-zero, which is exactly the
                    ' case where Pat was forced to 1 rather than read from 検討パターン.
                    Case 1
                        TabPage引き波波圧.Enabled = False
                        TabPage負の揚圧力.Enabled = False
                        If LB.DsSw = 1 Then
                            TabPage動水圧.Enabled = True
                        Else
                            TabPage動水圧.Enabled = False
                        End If

                        If LB.設計手法 = 0 Then
                            TabPage前壁摩擦力他.Enabled = False
                        Else
                            TabPage前壁摩擦力他.Enabled = True
                        End If
                        GroupBox土圧地震時.Visible = True
                        GroupBox土圧引き波時.Visible = False
                        GroupBox残留水圧地震時.Visible = True
                        GroupBox残留水圧引き波時.Visible = False
                        GroupBox地盤反力1.Visible = True
                        GroupBox地盤反力2.Visible = False
                    ' Any other pattern value, including negatives or values above 2, selects the
                    ' backwash set. The uplift page and the residual-water box there also depend
                    ' on LB flags.
                    Case Else
                        TabPage引き波波圧.Enabled = True
                        If LB.揚圧力考慮 = True Then
                            TabPage負の揚圧力.Enabled = True
                        Else
                            TabPage負の揚圧力.Enabled = False

                        End If
                        TabPage動水圧.Enabled = False
                        TabPage前壁摩擦力他.Enabled = False
                        GroupBox土圧地震時.Visible = False
                        GroupBox土圧引き波時.Visible = True
                        GroupBox残留水圧地震時.Visible = False
                        If LB.残留水圧考慮 = True Then
                            GroupBox残留水圧引き波時.Visible = True
                        Else
                            GroupBox残留水圧引き波時.Visible = False
                        End If
                        GroupBox地盤反力1.Visible = False
                        GroupBox地盤反力2.Visible = True
                End Select


                'ヘルプ表示
                ToolStripStatusLabel1.Text = "荷重を入力してください"
                ToolStripStatusLabel2.Text = ""
                ToolStripButton荷重.Checked = True

            Case TabControl検討位置.Name
                'ヘルプ表示
                ToolStripStatusLabel1.Text = "検討位置を入力してください"
                ToolStripStatusLabel2.Text = ""
                ToolStripButton検討位置.Checked = True
                ' Each Case block has its own scope, so this strFullPath and IMG do not clash with
                ' those declared in the 設計条件 branch.
                Dim strFullPath As String

                '形状表示
                If Radio形状種類0.Checked = True Then
                    strFullPath = "kentou_1.bmp"
                ElseIf Radio形状種類1.Checked = True Then
                    strFullPath = "kentou_2.bmp"
                ElseIf Radio形状種類2.Checked = True Then
                    strFullPath = "kentou_3.bmp"
                Else
                    ' Unlike the 設計条件 branch, having no shape radio checked here selects a fourth
                    ' bitmap rather than the first one.
                    strFullPath = "kentou_4.bmp"
                End If
                Dim IMG As System.Drawing.Image
                IMG = System.Drawing.Image.FromFile(APPPATH & "/Material/" & strFullPath)

                Dim oldIMG As System.Drawing.Image = Pic検討位置.BackgroundImage
                Pic検討位置.BackgroundImage = IMG
                If oldIMG IsNot Nothing Then oldIMG.Dispose()
                Pic検討位置.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center

            Case TabControl吊筋.Name
                'ヘルプ表示
                ToolStripStatusLabel1.Text = "吊筋を入力してください"
                ToolStripStatusLabel2.Text = ""
                ToolStripButton吊筋.Checked = True

            Case TabControl鉄筋設計.Name
                'ヘルプ表示
                ToolStripStatusLabel1.Text = "鉄筋　種別　[D6、D10、D13、D16、D19、D22、D25、D29、D32、D35、D38、D41]"
                ToolStripStatusLabel2.Text = ""
                ToolStripButton鉄筋設計.Checked = True

                ' All optional pages are removed first, and the Parent checks skip pages that are
                ' already detached. Re-adding them below therefore rebuilds their order from
                ' scratch on every visit. Pages not removed here, such as TabPage前壁陸側, keep their
                ' place ahead of the re-added ones.
                If TabPage前壁海側.Parent Is TabControl鉄筋設計 Then
                    TabControl鉄筋設計.Controls.Remove(TabPage前壁海側)
                End If
                If TabPage底版上側.Parent Is TabControl鉄筋設計 Then
                    TabControl鉄筋設計.Controls.Remove(TabPage底版上側)
                End If
                If TabPage底版下側.Parent Is TabControl鉄筋設計 Then
                    TabControl鉄筋設計.Controls.Remove(TabPage底版下側)
                End If
                If TabPageフーチング.Parent Is TabControl鉄筋設計 Then
                    TabControl鉄筋設計.Controls.Remove(TabPageフーチング)
                End If
                If TabPage扶壁.Parent Is TabControl鉄筋設計 Then
                    TabControl鉄筋設計.Controls.Remove(TabPage扶壁)
                End If
                If TabPage抜け出し.Parent Is TabControl鉄筋設計 Then
                    TabControl鉄筋設計.Controls.Remove(TabPage抜け出し)
                End If
                ' Example: with Radio扶壁数0 and Radio形状種類2 checked, the pages added are 底版上側, 扶壁 and
                ' 抜け出し, in that order. フーチング is skipped, and so are the sea-side and lower-face
                ' pages.
                If Radio扶壁数0.Checked = True Then
                    ' With Radio扶壁数0 checked, only one face page is shown for the wall and for the
                    ' slab, so the side qualifiers are dropped from their titles.
                    TabPage前壁陸側.Text = "前壁"
                    TabPage底版上側.Text = "底版"
                    TabControl鉄筋設計.Controls.Add(TabPage底版上側)
                    If Radio形状種類0.Checked = True Or Radio形状種類1.Checked = True Then
                        TabControl鉄筋設計.Controls.Add(TabPageフーチング)
                    End If
                    TabControl鉄筋設計.Controls.Add(TabPage扶壁)
                    TabControl鉄筋設計.Controls.Add(TabPage抜け出し)
                Else
                    ' In this branch the land-side and sea-side pages both appear, so the titles
                    ' name the side. The add order puts 前壁海側 before the slab pages.
                    TabPage前壁陸側.Text = "前壁(陸側)"
                    TabPage底版上側.Text = "底版(上側)"

                    TabControl鉄筋設計.Controls.Add(TabPage前壁海側)
                    TabControl鉄筋設計.Controls.Add(TabPage底版上側)
                    TabControl鉄筋設計.Controls.Add(TabPage底版下側)
                    If Radio形状種類0.Checked = True Or Radio形状種類1.Checked = True Then
                        TabControl鉄筋設計.Controls.Add(TabPageフーチング)
                    End If
                    TabControl鉄筋設計.Controls.Add(TabPage扶壁)
                    TabControl鉄筋設計.Controls.Add(TabPage抜け出し)
                End If
            Case TabControl模式図.Name
                'ヘルプ表示
                ToolStripStatusLabel1.Text = "模式図を表示します"
                ToolStripButton模式図.Checked = True

            Case Else
        End Select

        ' The tab control spans the full height between the bottom of ToolStrip2 and the top of
        ' StatusStrip1. Its width is the form width less 15.
        WTab.Top = ToolStrip2.Bottom
        WTab.Left = 0
        WTab.Height = StatusStrip1.Top - ToolStrip2.Bottom
        WTab.Width = Me.Width - 15
        WTab.Visible = True

        ' Tab切替Action is called only after the tab control is sized and visible, whichever branch
        ' ran above.
        Call Tab切替Action(WTab)

    End Sub
End Class
