' Declares the fields behind the main form's controls: text boxes, labels, a group box, three tab
' pages, open and save file dialogs, a status strip with one label, and a series of GARDENIA_GRID
' controls. Every control field is declared WithEvents, so handlers in the class can bind to it
' with a Handles clause. No field is assigned here, so each one stays Nothing until other code of
' the class creates it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '！！！起動処理用   0: 通常起動処理中
    '         1: 起動処理完了  
    '                2以上:OCX関連フラグ
    ''' <summary>
    ''' LoadSw above has no initializer either. As an Integer it starts at 0, which its comment
    ''' treats as startup still in progress, so the form begins in that state without any
    ''' assignment. OldFocus starts as Nothing and keeps whichever control was last stored in it,
    ''' even after that control is disposed, so a reader must allow for both cases.
    ''' </summary>
    Private OldFocus As Control

    ''' <summary>
    ''' Like the control fields, this starts as Nothing, so any code that disposes through it has to
    ''' check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The prefix here is GfDs, not GfD. This field is therefore separate from txtGfD断面地震 further
    ''' down, and code that picks controls by name must use the exact spelling.
    ''' </summary>
    Friend WithEvents txtGfDs断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text boxes are named by a prefix (GfK, GfW, GfH, GfJ, GfS, GfD) plus one of the suffixes
    ''' 使用性, 断面地震 or 断面常時. Not every prefix has all three: GfK and GfD each lack one.
    ''' </summary>
    Friend WithEvents txtGfK使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfK断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfW使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfW断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfW断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txtGfH使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfH断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfH断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfJ使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfJ断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfJ断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtGfS使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfS断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfS断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfD使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGfD断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The Gm prefixes S and C each have all three suffixes, which gives six text boxes.
    ''' </summary>
    Friend WithEvents txtGmS使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGmS断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents txtGmS断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents txtGmC使用性 As System.Windows.Forms.TextBox
    Friend WithEvents txtGmC断面地震 As System.Windows.Forms.TextBox
    Friend WithEvents txtGmC断面常時 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each of these three tab page names reappears as the suffix of a GARDENIA_GRID field further
    ''' down.
    ''' </summary>
    Friend WithEvents TabPageフーチング As System.Windows.Forms.TabPage
    Friend WithEvents TabPage扶壁 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage抜け出し As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Declared WithEvents, so the dialogs' events can also be handled with Handles clauses in the
    ''' class.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Grids with the same stem and the endings 0, 1 and 2 form parallel sets of three: 土圧, 残留水圧
    ''' and 地盤反力. 引き波波圧 has only a single grid.
    ''' </summary>
    Friend WithEvents GardeNia_GRID土圧0 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID土圧1 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID土圧2 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID残留水圧1 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID残留水圧0 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID引き波波圧 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID地盤反力0 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID地盤反力2 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID地盤反力1 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID残留水圧2 As GARDENIA_GRID
    ''' <summary>
    ''' From here the grids pair a prefix (許容, 限界使用, 限界終局) with a member name. 前壁, 底版, フーチング and 扶壁
    ''' have all three prefixes, while 抜け出し has only 許容 and a plain 限界.
    ''' </summary>
    Friend WithEvents GardeNia_GRID許容前壁 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界終局前壁 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界使用前壁 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界終局底版 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界使用底版 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID許容底版 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界使用フーチング As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界終局フーチング As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界終局扶壁 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界使用扶壁 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID許容扶壁 As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID許容抜け出し As GARDENIA_GRID
    Friend WithEvents GardeNia_GRID限界抜け出し As GARDENIA_GRID

End Class
