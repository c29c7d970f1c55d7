' Holds the designer-managed half of a form derived from ProcItemForm.ProcItemForm: the
' compile-time constants and the control references that the rest of this partial class works
' with. Two SendMessage imports reach the same Windows API, one through coredll.dll for Compact
' Framework and one through user32.dll for desktop .NET. Because the DLL is only resolved on the
' first call, the import for the other platform can stay declared without harm. With WM_SETREDRAW
' they can pause and resume painting. The constants fix positions, image sub-numbers and limits,
' and the WithEvents fields expose the defect, even-frame emphasis, labeling, judgement,
' detector-direction and filter-list controls to event handlers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "API Import --------------------------------------------------------------------------------------------"
    ''' <summary>Windows API 関数 SendMessage の宣言 ※Compact Framework用</summary>
    Public Declare Auto Function SendMessage_CE Lib "coredll.dll" Alias "SendMessage" _
                                            (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    ''' <summary>Windows API 関数 SendMessage の宣言 ※.NET Framework用</summary>
    Private Declare Auto Function SendMessage_XP Lib "user32.dll" Alias "SendMessage" _
                                   (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

#End Region
#Region "variable declaration"

    ''' <summary>
    ''' Being a Const, 16 is substituted wherever it is read, so any array or loop bound taken from
    ''' it changes with it.
    ''' </summary>
    Private Const MaxFilterNum As Integer = 16
    Private Const LocateX As Integer = 3
    Private Const LocateY As Integer = 7
    ''' <summary>
    ''' Each Y1/Y2 pair holds two fixed values for one element, and nothing here chooses between
    ''' them; the choice is made wherever they are read.
    ''' </summary>
    Private Const PanelTargetY1 As Integer = 123
    Private Const PanelTargetY2 As Integer = 228
    Private Const PanelSettingY1 As Integer = 129
    Private Const PanelSettingY2 As Integer = 234
    ''' <summary>
    ''' The three OK-button values (469, 364, 488) do not rise with their suffix, so refer to them
    ''' by name rather than assuming an order.
    ''' </summary>
    Private Const ButtonOKY1 As Integer = 469
    Private Const ButtonOKY2 As Integer = 364
    Private Const ButtonOKY3 As Integer = 488

    Private Const PanelDisplaySettingX As Integer = 730
    Private Const PanelDisplaySettingY As Integer = 524
    Private Const LblDisplaySettingX As Integer = 720
    Private Const LblDisplaySettingY As Integer = 594
    Private Const GrpDisplayY1 As Integer = 60
    Private Const GrpDisplayY2 As Integer = 90
    Private Const LblDisplaySettingY1 As Integer = 624

    ''' <summary>
    ''' These sub-numbers sit on distinct multiples of 10000, with gaps of 30000, 60000 and 10000
    ''' between them; SUBNO_ORIGINAL_FILTERIMAGE is exactly 10000 above SUBNO_ORIGINAL_PREVIEWIMAGE.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_STANDARD_OUTPUTIMAGE As Integer = 40000
    Private Const SUBNO_ORIGINAL_PREVIEWIMAGE As Integer = 100000
    Private Const SUBNO_ORIGINAL_FILTERIMAGE As Integer = 110000
    ''' <summary>
    ''' Shares the value 1 with SUBNO_EVENEMPHA_HIST, so the two cannot be told apart by number
    ''' alone.
    ''' </summary>
    Private Const DEFECT_DRAWFIG_SUBNO As Integer = 1     ''欠陥検出フィルタ描画サブ番号
    Private Const SUBNO_EVENEMPHA_HIST As Integer = 1   ''偶数フレーム強調のヒストグラム描画　サブ番号
    Private Const LABELING_DISPFIG_SUBNO As Integer = 2   ''ラベリングフィルタ描画用サブ番号
    ''' <summary>
    ''' &amp;HB is the Windows WM_SETREDRAW message. Sent with wParam 0 it stops a window from
    ''' repainting, and wParam 1 lets it paint again, after which the window normally needs an
    ''' explicit refresh.
    ''' </summary>
    Private Const WM_SETREDRAW As Integer = &HB&

    Private Const COLON As String = ":"     ''コロン
    ''' <summary>
    ''' At 0, adding this offset leaves an item height unchanged, so a height of 20 stays 20.
    ''' </summary>
    Private Const LIST_ITEM_HEIGHT_OFFSET As Integer = 0    ''試行錯誤的に設定
#End Region

    'Windows フォームデザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events. Assigning a
    ''' different control to such a field detaches the handlers from the old instance and attaches
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents Defect_rdoMode1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Defect_rdoMode0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Defect_cmbFilterType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Defect_lblFilterType As FZ_CustomControl.LabelEx
    Friend WithEvents Defect_grpNoise As FZ_CustomControl.GroupPanel
    Friend WithEvents Defect_ssNoiseLevel As FZ_CustomControl.SliderSet
    Friend WithEvents Defect_lblNoise As FZ_CustomControl.LabelEx
    Friend WithEvents Defect_rdoNoise1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Defect_rdoNoise0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpEvenEmpha As FZ_CustomControl.GroupPanel
    Friend WithEvents EvenEmpha_grpNormalSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents EvenEmpha_lsChange As FZ_CustomControl.LimitSlider
    Friend WithEvents EvenEmpha_lblDisplayYMax As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblDisplayXMin As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblMinX As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblAxisX As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblHistXMin As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblDisplayXMax As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_imgHisto As FZ_CustomControl.SetupImageWindow
    Friend WithEvents EvenEmpha_lblHistXMax As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lbl2 As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblMaxY As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblMaxX As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblAxisY As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblMax As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblMin As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblChangeRange As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lbl1 As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblNor As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_rdoAssign As FZ_CustomControl.RadioButtonEx
    Friend WithEvents EvenEmpha_rdoMaxMin As FZ_CustomControl.RadioButtonEx
    Friend WithEvents EvenEmpha_ssMaskSize As FZ_CustomControl.SliderSet
    Friend WithEvents EvenEmpha_lbxChangeSettingRange As FZ_CustomControl.LimitBox
    Friend WithEvents EvenEmpha_lblChangeSettingRange1 As FZ_CustomControl.LabelEx
    Friend WithEvents EvenEmpha_lblChangeSettingRange2 As FZ_CustomControl.LabelEx
    Friend WithEvents btnPage21 As FZ_CustomControl.ImageButton
    Friend WithEvents btnPage20 As FZ_CustomControl.ImageButton
    Friend WithEvents cmbExtJudge4 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbExtJudge3 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbExtJudge2 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbExtJudge1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents chkJudge2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkJudge3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkJudge4 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkJudge1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpLabelingSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents Labeling_cbExtValue3 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Labeling_cbExtValue2 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents Labeling_cbExtValue1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents chkDispFlag2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkDispFlag3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkDispFlag1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents Labeling_lblNeighborhoodMode As FZ_CustomControl.LabelEx
    Friend WithEvents Labeling_rdoNeighborhoodMode8 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Labeling_rdoNeighborhoodMode4 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Detector_rdoDirX As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Detector_rdoDirAll As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Detector_rdoDirLowerRight As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Detector_rdoDirUpperRight As FZ_CustomControl.RadioButtonEx
    Friend WithEvents Detector_rdoDirY As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnFilterMoveUp As FZ_CustomControl.ImageButton
    Friend WithEvents btnFilterMoveDown As FZ_CustomControl.ImageButton
    Friend WithEvents btnFilterDisable As FZ_CustomControl.ImageButton
    ''' <summary>
    ''' A ColumnHeader appears only after it is added to a ListView's Columns collection.
    ''' </summary>
    Friend WithEvents clmFilterEnable As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly, but Tick is delayed while that thread is busy.
    ''' </summary>
    Friend WithEvents timer_MousePosMonitor As System.Windows.Forms.Timer
    Friend WithEvents pbMoveLine As System.Windows.Forms.PictureBox
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents Labeling_MaxLabelNum As FZ_CustomControl.NumericBox
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx

End Class
