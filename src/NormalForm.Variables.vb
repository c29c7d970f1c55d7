' Holds the filter panel's state for NormalForm, along with the table of filter names and groups,
' the constructor and Dispose. The integer fields for selection, mouse position and list row
' heights start at -1 to mark them as not yet set. New must call InitializeComponent so the
' designer's controls are built before the form is used.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports ProcItemForm
Imports System.Windows.Forms
Imports System.Math


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Dim bThFreDiv As Boolean = False
    ''' <summary>
    ''' Each row is one filter. Columns 0 and 1 hold the same name, and column 2 holds its group,
    ''' such as Edge, Smooth or Defects. The 31 rows give indices 0 to 30, and row 0 is the
    ''' no-filter entry.
    ''' </summary>
    Public FilterInfo(,) As String = _
                                    {{"NoFilter", "NoFilter", "None"}, _
                                     {"WeekSmooth", "WeekSmooth", "Smooth"}, _
                                     {"StrongSmooth", "StrongSmooth", "Smooth"}, _
                                     {"Dilate", "Dilate", "Calculation"}, _
                                     {"Erosion", "Erosion", "Calculation"}, _
                                     {"Median", "Median", "Calculation"}, _
                                     {"ExtractEdges", "ExtractEdges", "Edge"}, _
                                     {"ExtractHorizonEdges", "ExtractHorizonEdges", "Edge"}, _
                                     {"ExtractVerticalEdges", "ExtractVerticalEdges", "Edge"}, _
                                     {"EdgeEmphasis", "EdgeEmphasis", "Edge"}, _
                                     {"Prewitt", "Prewitt", "Edge"}, _
                                     {"Roberts", "Roberts", "Edge"}, _
                                     {"Laplacian", "Laplacian", "Edge"}, _
                                     {"Halation", "Halation", "BackgroundRemove"}, _
                                     {"Shading", "Shading", "BrightnessTrans"}, _
                                     {"Rank2", "Rank2", "BackgroundRemove"}, _
                                     {"Labeling", "Labeling", "Defects"}, _
                                     {"CustomLine", "CustomLine", "Maniac"}, _
                                     {"CustomRank", "CustomRank", "Maniac"}, _
                                     {"Calc", "Calc", "Calculation"}, _
                                     {"MultiImg", "MultiImg", "Calculation"}, _
                                     {"Binary", "Binary", "BrightnessTrans"}, _
                                     {"ColorGray", "ColorGray", "ColorTrans"}, _
                                     {"ColorExt", "ColorExt", "ColorTrans"}, _
                                     {"ColorEven", "ColorEven", "ColorTrans"}, _
                                     {"Defect", "Defect", "Defects"}, _
                                     {"EvenEmpha", "EvenEmpha", "BrightnessTrans"}, _
                                     {"LineDetector", "LineDetector", "Defects"}, _
                                     {"CircleDetector", "CircleDetector", "Defects"}, _
                                     {"Log", "Log", "Edge"}, _
                                     {"Guided", "Guided", "Smooth"}}


    '----------------------------------------------------------
    '-フィルタパネル用変数の定義
    '----------------------------------------------------------
    Public valueChangeFlg As Boolean = False '値が変わったか否かを判断するフラグ
    ''' <summary>
    ''' -1 lies outside every array index, so it marks that no filter kind is chosen yet.
    ''' </summary>
    Public SelectedFilterKind As Integer = -1 '現在のフィルタの種類

    Private nowFilterNo As Integer = -1 '現在のフィルタ番号
    ''' <summary>
    ''' Starts at -1, like nowFilterNo, so no filter number is held until one is assigned.
    ''' </summary>
    Private copyFilterNo As Integer = -1

    Public FilterCoefSize As Integer = 0 '現在の係数行列の大きさ
    ''' <summary>
    ''' VB array bounds are inclusive, so FilterCoef(440) has 441 slots, enough for a 21 by 21
    ''' coefficient matrix. FilterCoefSize starts at 0, meaning no matrix is set.
    ''' </summary>
    Public FilterCoef(440) As Integer '係数行列

    Public retSelsetFilter As Integer = -1

    'パラメータを一括してコピーするためのフラグ
    Dim mouseFlag As Boolean = False
    Dim isDrawMoveLine As Boolean = False
    ''' <summary>
    ''' Mouse positions and list heights start at -1 to show they have not been measured yet.
    ''' </summary>
    Dim mouseDownPosY As Integer = -1
    Dim mouseUpPosY As Integer = -1
    Dim listHeadHeight As Integer = -1
    Dim listItemHeight As Integer = -1

    Dim LIST_HEAD_HEIGHT_OFFSET As Integer = 8

    'パネルの更新処理を行わないフラグ
    Private refreshPanelFlg As Boolean = True

    'Windows フォーム デザイナーで必要です。

    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components holds designer-created objects and may be Nothing. disposing is False on a
        ' finalizer call, and then managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs last, so ProcItemForm releases its own resources after this form's
        ' components.
        MyBase.Dispose(disposing)
    End Sub

End Class
