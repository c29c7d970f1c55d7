Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabFilter = New System.Windows.Forms.TabPage()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.grpLabelingSetting = New FZ_CustomControl.GroupPanel()
        Me.Labeling_cbExtValue3 = New FZ_CustomControl.ComboBoxEx()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.Labeling_cbExtValue2 = New FZ_CustomControl.ComboBoxEx()
        Me.Labeling_cbExtValue1 = New FZ_CustomControl.ComboBoxEx()
        Me.chkDispFlag2 = New FZ_CustomControl.CheckBoxEx()
        Me.chkDispFlag3 = New FZ_CustomControl.CheckBoxEx()
        Me.chkDispFlag1 = New FZ_CustomControl.CheckBoxEx()
        Me.grpImage = New FZ_CustomControl.GroupPanel()
        Me.grpDisplay = New FZ_CustomControl.GroupPanel()
        Me.chkResultImage = New FZ_CustomControl.CheckBoxEx()
        Me.chkDispProfile = New FZ_CustomControl.CheckBoxEx()
        Me.lblAttention = New FZ_CustomControl.LabelEx()
        Me.grpDetector = New FZ_CustomControl.GroupPanel()
        Me.Detector_grpSizeAndStrength = New FZ_CustomControl.GroupPanel()
        Me.Guided_lblFilterSizeValue = New FZ_CustomControl.LabelEx()
        Me.Guided_lblFilterSize = New FZ_CustomControl.LabelEx()
        Me.Guided_ssFilterSize = New FZ_CustomControl.SliderSet()
        Me.Guided_ssFilterStrength = New FZ_CustomControl.SliderSet()
        Me.Guided_vsCount = New FZ_CustomControl.ValueSetControl()
        Me.Guided_lblCount = New FZ_CustomControl.LabelEx()
        Me.Detector_valThinningNum = New FZ_CustomControl.ValueSetControl()
        Me.Detector_lblThinningNum = New FZ_CustomControl.LabelEx()
        Me.Detector_grpLevelAndSize = New FZ_CustomControl.GroupPanel()
        Me.Detector_ssLineSize = New FZ_CustomControl.SliderSet()
        Me.Detector_ssExtLevel = New FZ_CustomControl.SliderSet()
        Me.Detector_cmbFilterType = New FZ_CustomControl.ComboBoxEx()
        Me.Detector_grpAdvancedSetting = New FZ_CustomControl.GroupPanel()
        Me.Detector_lblGain = New FZ_CustomControl.LabelEx()
        Me.Detector_ssGain = New FZ_CustomControl.SliderSet()
        Me.Detector_lblOffset = New FZ_CustomControl.LabelEx()
        Me.Detector_ssOffset = New FZ_CustomControl.SliderSet()
        Me.Detector_ssThinningNum = New FZ_CustomControl.SliderSet()
        Me.Detector_valFiltKernelSize = New FZ_CustomControl.ValueSetControl()
        Me.Detector_lblFiltKernelSize = New FZ_CustomControl.LabelEx()
        Me.Detector_lblFilterType = New FZ_CustomControl.LabelEx()
        Me.Detector_grpDirectionSelect = New FZ_CustomControl.GroupPanel()
        Me.Detector_rdoDirLowerRight = New FZ_CustomControl.RadioButtonEx()
        Me.Detector_rdoDirUpperRight = New FZ_CustomControl.RadioButtonEx()
        Me.Detector_rdoDirY = New FZ_CustomControl.RadioButtonEx()
        Me.Detector_rdoDirX = New FZ_CustomControl.RadioButtonEx()
        Me.Detector_rdoDirAll = New FZ_CustomControl.RadioButtonEx()
        Me.grpEvenEmpha = New FZ_CustomControl.GroupPanel()
        Me.EvenEmpha_grpNormalSetting = New FZ_CustomControl.GroupPanel()
        Me.EvenEmpha_lbxChangeSettingRange = New FZ_CustomControl.LimitBox()
        Me.EvenEmpha_lblChangeSettingRange1 = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblChangeSettingRange2 = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lsChange = New FZ_CustomControl.LimitSlider()
        Me.EvenEmpha_lblDisplayYMax = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblDisplayXMin = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblMinX = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblAxisX = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblHistXMin = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblDisplayXMax = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_imgHisto = New FZ_CustomControl.SetupImageWindow()
        Me.EvenEmpha_lblHistXMax = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lbl2 = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblMaxY = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblMaxX = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblAxisY = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblMax = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblMin = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblChangeRange = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lbl1 = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_lblNor = New FZ_CustomControl.LabelEx()
        Me.EvenEmpha_rdoAssign = New FZ_CustomControl.RadioButtonEx()
        Me.EvenEmpha_rdoMaxMin = New FZ_CustomControl.RadioButtonEx()
        Me.EvenEmpha_ssMaskSize = New FZ_CustomControl.SliderSet()
        Me.grpDefect = New FZ_CustomControl.GroupPanel()
        Me.Defect_ssGain = New FZ_CustomControl.SliderSet()
        Me.Defect_grpMaskSetting = New FZ_CustomControl.GroupPanel()
        Me.Defect_ssMaskSpace = New FZ_CustomControl.SliderSet()
        Me.Defect_ssMaskRadius = New FZ_CustomControl.SliderSet()
        Me.Defect_grpMode = New FZ_CustomControl.GroupPanel()
        Me.Defect_rdoMode1 = New FZ_CustomControl.RadioButtonEx()
        Me.Defect_rdoMode0 = New FZ_CustomControl.RadioButtonEx()
        Me.Defect_cmbFilterType = New FZ_CustomControl.ComboBoxEx()
        Me.Defect_lblFilterType = New FZ_CustomControl.LabelEx()
        Me.Defect_grpNoise = New FZ_CustomControl.GroupPanel()
        Me.Defect_ssNoiseLevel = New FZ_CustomControl.SliderSet()
        Me.Defect_lblNoise = New FZ_CustomControl.LabelEx()
        Me.Defect_rdoNoise1 = New FZ_CustomControl.RadioButtonEx()
        Me.Defect_rdoNoise0 = New FZ_CustomControl.RadioButtonEx()
        Me.grpTarget = New FZ_CustomControl.GroupPanel()
        Me.cbUnitImage2 = New FZ_CustomControl.ComboBoxEx()
        Me.cbUnitImage = New FZ_CustomControl.ComboBoxEx()
        Me.vsTargetUnit2 = New FZ_CustomControl.ValueSetControl()
        Me.vsTargetUnit = New FZ_CustomControl.ValueSetControl()
        Me.lblTargetUnit2 = New FZ_CustomControl.LabelEx()
        Me.lblTargetUnit = New FZ_CustomControl.LabelEx()
        Me.cmbFilterImage2 = New FZ_CustomControl.ComboBoxEx()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.cmbTargetImage2 = New FZ_CustomControl.ComboBoxEx()
        Me.LabelEx4 = New FZ_CustomControl.LabelEx()
        Me.cmbFilterImage = New FZ_CustomControl.ComboBoxEx()
        Me.lblFilterResultImage1 = New FZ_CustomControl.LabelEx()
        Me.lblSaveReduceImage1 = New FZ_CustomControl.LabelEx()
        Me.cmbTargetImage = New FZ_CustomControl.ComboBoxEx()
        Me.lblTargetImage1 = New FZ_CustomControl.LabelEx()
        Me.grpColorGray = New FZ_CustomControl.GroupPanel()
        Me.ColorGray_ssBlue = New FZ_CustomControl.SliderSet()
        Me.ColorGray_ssGreen = New FZ_CustomControl.SliderSet()
        Me.ColorGray_ssRed = New FZ_CustomControl.SliderSet()
        Me.ColorGray_cbMode = New FZ_CustomControl.ComboBoxEx()
        Me.ColorGray_lblMode = New FZ_CustomControl.LabelEx()
        Me.ColorGray_cbKind = New FZ_CustomControl.ComboBoxEx()
        Me.ColorGray_lblKind = New FZ_CustomControl.LabelEx()
        Me.ColorGray_pic = New System.Windows.Forms.PictureBox()
        Me.ColorGray_ssHstd = New FZ_CustomControl.SliderSet()
        Me.ColorGray_ssHRange = New FZ_CustomControl.SliderSet()
        Me.ColorGray_lblV = New FZ_CustomControl.LabelEx()
        Me.ColorGray_lsV = New FZ_CustomControl.LimitSlider()
        Me.grpLabeling = New FZ_CustomControl.GroupPanel()
        Me.Labeling_rdoNeighborhoodMode8 = New FZ_CustomControl.RadioButtonEx()
        Me.Labeling_rdoNeighborhoodMode4 = New FZ_CustomControl.RadioButtonEx()
        Me.Labeling_lblNeighborhoodMode = New FZ_CustomControl.LabelEx()
        Me.Labeling_vsLabelNo = New FZ_CustomControl.ValueSetControl()
        Me.Labeling_btnMeasure = New FZ_CustomControl.ImageButton()
        Me.Labeling_cbSelect = New FZ_CustomControl.CheckBoxEx()
        Me.Labeling_cbCond = New FZ_CustomControl.ComboBoxEx()
        Me.Labeling_cbOutput = New FZ_CustomControl.ComboBoxEx()
        Me.Labeling_lblOutput = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblCond = New FZ_CustomControl.LabelEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.Labeling_cbExt3 = New FZ_CustomControl.ComboBoxEx()
        Me.Labeling_cbExt2 = New FZ_CustomControl.ComboBoxEx()
        Me.Labeling_cbExt1 = New FZ_CustomControl.ComboBoxEx()
        Me.Labeling_lbxExtV3 = New FZ_CustomControl.LimitBox()
        Me.Labeling_lbxExtV2 = New FZ_CustomControl.LimitBox()
        Me.Labeling_lbxExtV1 = New FZ_CustomControl.LimitBox()
        Me.Labeling_lblMinNum3 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMinNum2 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMaxNum3 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMaxNum2 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMinNum1 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMaxNum1 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMinV3 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMinV2 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMaxV3 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMaxV2 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMinV1 = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblMaxV1 = New FZ_CustomControl.LabelEx()
        Me.Labeling_nbMaxNum = New FZ_CustomControl.NumericBox()
        Me.Labeling_cbTrim = New FZ_CustomControl.CheckBoxEx()
        Me.Labeling_cbFill = New FZ_CustomControl.CheckBoxEx()
        Me.Labeling_cbSort = New FZ_CustomControl.ComboBoxEx()
        Me.Labeling_lblSort = New FZ_CustomControl.LabelEx()
        Me.Labeling_lblNumber = New FZ_CustomControl.LabelEx()
        Me.Labeling_btnExt = New FZ_CustomControl.ImageButton()
        Me.grpCalc = New FZ_CustomControl.GroupPanel()
        Me.Calc_lblRegion = New FZ_CustomControl.LabelEx()
        Me.Calc_lsRegion = New FZ_CustomControl.LimitSlider()
        Me.Calc_vsValue = New FZ_CustomControl.ValueSetControl()
        Me.Calc_lblValue = New FZ_CustomControl.LabelEx()
        Me.Calc_cbMode = New FZ_CustomControl.ComboBoxEx()
        Me.Calc_cbKind = New FZ_CustomControl.ComboBoxEx()
        Me.Calc_lblMode = New FZ_CustomControl.LabelEx()
        Me.Calc_lblKind = New FZ_CustomControl.LabelEx()
        Me.grpCustom = New FZ_CustomControl.GroupPanel()
        Me.Cusom_btnCoef = New FZ_CustomControl.ImageButton()
        Me.Custom_lblCoef = New FZ_CustomControl.LabelEx()
        Me.Custom_cbMinus = New FZ_CustomControl.ComboBoxEx()
        Me.Custom_lblMinus = New FZ_CustomControl.LabelEx()
        Me.Custom_ssOffset = New FZ_CustomControl.SliderSet()
        Me.Custom_vsDiv = New FZ_CustomControl.ValueSetControl()
        Me.Custom_lblDiv = New FZ_CustomControl.LabelEx()
        Me.Custom_lblSize = New FZ_CustomControl.LabelEx()
        Me.Custom_ssFilterSize = New FZ_CustomControl.SliderSet()
        Me.Custom_vsCount = New FZ_CustomControl.ValueSetControl()
        Me.Custom_lblFilter = New FZ_CustomControl.LabelEx()
        Me.Custom_lblCount = New FZ_CustomControl.LabelEx()
        Me.grpExtract = New FZ_CustomControl.GroupPanel()
        Me.Extract_btnCond = New FZ_CustomControl.ImageButton()
        Me.Extract_cbOutput = New FZ_CustomControl.ComboBoxEx()
        Me.Extract_lblOutput = New FZ_CustomControl.LabelEx()
        Me.Extract_cbImageKind = New FZ_CustomControl.ComboBoxEx()
        Me.Extract_ImageKind = New FZ_CustomControl.LabelEx()
        Me.Extract_cbRegion = New FZ_CustomControl.ComboBoxEx()
        Me.Extract_btnClear = New FZ_CustomControl.ImageButton()
        Me.Extract_cbBack = New FZ_CustomControl.ComboBoxEx()
        Me.Extract_cbOrNot = New FZ_CustomControl.CheckBoxEx()
        Me.Extract_lblBack = New FZ_CustomControl.LabelEx()
        Me.Extract_cbFill = New FZ_CustomControl.ComboBoxEx()
        Me.Extract_lblFill = New FZ_CustomControl.LabelEx()
        Me.Extract_cbInvert = New FZ_CustomControl.CheckBoxEx()
        Me.Extract_cbAuto = New FZ_CustomControl.CheckBoxEx()
        Me.Extract_ceColor = New FZ_CustomControl.ColorExtractControl()
        Me.Extract_cbEnable = New FZ_CustomControl.CheckBoxEx()
        Me.Extract_picColor = New FZ_CustomControl.GroupPanel()
        Me.Extract_cbMulti = New FZ_CustomControl.CheckBoxEx()
        Me.grpShading = New FZ_CustomControl.GroupPanel()
        Me.Shading_cbMethod = New FZ_CustomControl.ComboBoxEx()
        Me.Shading_lblSize = New FZ_CustomControl.LabelEx()
        Me.Shading_lblFilter = New FZ_CustomControl.LabelEx()
        Me.Shading_lblMethod = New FZ_CustomControl.LabelEx()
        Me.Shading_cbBright = New FZ_CustomControl.ComboBoxEx()
        Me.Shading_lblBright = New FZ_CustomControl.LabelEx()
        Me.Shading_ssOffset = New FZ_CustomControl.SliderSet()
        Me.Shading_ssGain = New FZ_CustomControl.SliderSet()
        Me.Shading_cbFilter = New FZ_CustomControl.ComboBoxEx()
        Me.Shading_ssFilterSize = New FZ_CustomControl.SliderSet()
        Me.Shading_lblDirection = New FZ_CustomControl.LabelEx()
        Me.Shading_cbRemove = New FZ_CustomControl.CheckBoxEx()
        Me.grpHalation = New FZ_CustomControl.GroupPanel()
        Me.Halation_lblGray = New FZ_CustomControl.LabelEx()
        Me.Halation_lsBlue = New FZ_CustomControl.LimitSlider()
        Me.Halation_lblBlue = New FZ_CustomControl.LabelEx()
        Me.Halation_lsGreen = New FZ_CustomControl.LimitSlider()
        Me.Halation_lblGreen = New FZ_CustomControl.LabelEx()
        Me.Halation_lsRed = New FZ_CustomControl.LimitSlider()
        Me.Halation_lblRed = New FZ_CustomControl.LabelEx()
        Me.Halation_lsCommon = New FZ_CustomControl.LimitSlider()
        Me.Halation_rbInd = New FZ_CustomControl.RadioButtonEx()
        Me.Halation_rbCommon = New FZ_CustomControl.RadioButtonEx()
        Me.grpListFilter = New FZ_CustomControl.GroupPanel()
        Me.pbMoveLine = New System.Windows.Forms.PictureBox()
        Me.btnFilterDisable = New FZ_CustomControl.ImageButton()
        Me.btnFilterMoveDown = New FZ_CustomControl.ImageButton()
        Me.btnPast = New FZ_CustomControl.ImageButton()
        Me.btnCopy = New FZ_CustomControl.ImageButton()
        Me.btnInsert = New FZ_CustomControl.ImageButton()
        Me.listFilter = New System.Windows.Forms.ListView()
        Me.chNo = New System.Windows.Forms.ColumnHeader()
        Me.clmItem = New System.Windows.Forms.ColumnHeader()
        Me.clmFilterEnable = New System.Windows.Forms.ColumnHeader()
        Me.btnClear = New FZ_CustomControl.ImageButton()
        Me.btnFilterMoveUp = New FZ_CustomControl.ImageButton()
        Me.btnAdd = New FZ_CustomControl.ImageButton()
        Me.btnEdit = New FZ_CustomControl.ImageButton()
        Me.grpEven = New FZ_CustomControl.GroupPanel()
        Me.Even_picColor2 = New FZ_CustomControl.ImagePanel()
        Me.Even_picColor1 = New FZ_CustomControl.ImagePanel()
        Me.Even_picDir2 = New FZ_CustomControl.ImagePanel()
        Me.Even_picDir1 = New FZ_CustomControl.ImagePanel()
        Me.Even_lvlEvenMode = New FZ_CustomControl.LabelEx()
        Me.Even_cmbMode = New FZ_CustomControl.ComboBoxEx()
        Me.Even_lblColor2 = New FZ_CustomControl.LabelEx()
        Me.Even_lblColor1 = New FZ_CustomControl.LabelEx()
        Me.Even_csColor2 = New FZ_CustomControl.ColorSetControl()
        Me.Even_csColor1 = New FZ_CustomControl.ColorSetControl()
        Me.Even_ssLevel = New FZ_CustomControl.SliderSet()
        Me.grpBinary = New FZ_CustomControl.GroupPanel()
        Me.Binary_binLevel = New FZ_CustomControl.GrayExtractControl()
        Me.Binary_cbInvert = New FZ_CustomControl.CheckBoxEx()
        Me.grpMultiImg = New FZ_CustomControl.GroupPanel()
        Me.MultiImg_cbMode = New FZ_CustomControl.ComboBoxEx()
        Me.MultiImg_cbKind = New FZ_CustomControl.ComboBoxEx()
        Me.MultiImg_lblMode = New FZ_CustomControl.LabelEx()
        Me.MultiImg_lblKind = New FZ_CustomControl.LabelEx()
        Me.grpNormal = New FZ_CustomControl.GroupPanel()
        Me.normal_valFilterCount = New FZ_CustomControl.ValueSetControl()
        Me.normal_rdoMask55 = New FZ_CustomControl.RadioButtonEx()
        Me.btnPanelOK = New FZ_CustomControl.ImageButton()
        Me.normal_rdoMask33 = New FZ_CustomControl.RadioButtonEx()
        Me.lblMaskSize = New FZ_CustomControl.LabelEx()
        Me.lblTimes = New FZ_CustomControl.LabelEx()
        Me.grpDispImage = New FZ_CustomControl.GroupPanel()
        Me.lblthrFreese = New FZ_CustomControl.LabelEx()
        Me.btnDispChange = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tabRegion = New System.Windows.Forms.TabPage()
        Me.figSetControll = New FZ_CustomControl.FigureSetControl()
        Me.tabImage = New System.Windows.Forms.TabPage()
        Me.lblOutputImage = New FZ_CustomControl.LabelEx()
        Me.grpOutImage = New FZ_CustomControl.GroupPanel()
        Me.cbOutputImage = New FZ_CustomControl.ComboBoxEx()
        Me.cmbOutImage3 = New FZ_CustomControl.ComboBoxEx()
        Me.cbOutImage3 = New FZ_CustomControl.CheckBoxEx()
        Me.cmbOutImage2 = New FZ_CustomControl.ComboBoxEx()
        Me.cbOutImage2 = New FZ_CustomControl.CheckBoxEx()
        Me.cmbOutImage1 = New FZ_CustomControl.ComboBoxEx()
        Me.cbOutImage1 = New FZ_CustomControl.CheckBoxEx()
        Me.lblOutImage0 = New FZ_CustomControl.LabelEx()
        Me.cbOutImage0 = New FZ_CustomControl.CheckBoxEx()
        Me.btnPage21 = New FZ_CustomControl.ImageButton()
        Me.btnPage20 = New FZ_CustomControl.ImageButton()
        Me.cmbExtJudge4 = New FZ_CustomControl.ComboBoxEx()
        Me.cmbExtJudge3 = New FZ_CustomControl.ComboBoxEx()
        Me.cmbExtJudge2 = New FZ_CustomControl.ComboBoxEx()
        Me.cmbExtJudge1 = New FZ_CustomControl.ComboBoxEx()
        Me.chkJudge2 = New FZ_CustomControl.CheckBoxEx()
        Me.chkJudge3 = New FZ_CustomControl.CheckBoxEx()
        Me.chkJudge4 = New FZ_CustomControl.CheckBoxEx()
        Me.chkJudge1 = New FZ_CustomControl.CheckBoxEx()
        Me.timer_MousePosMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.Labeling_MaxLabelNum = New FZ_CustomControl.NumericBox()
        Me.LabelEx5 = New FZ_CustomControl.LabelEx()
        Me.tcNormal.SuspendLayout()
        Me.tabFilter.SuspendLayout()
        Me.grpLabelingSetting.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.grpDetector.SuspendLayout()
        Me.Detector_grpSizeAndStrength.SuspendLayout()
        Me.Detector_grpLevelAndSize.SuspendLayout()
        Me.Detector_grpAdvancedSetting.SuspendLayout()
        Me.Detector_grpDirectionSelect.SuspendLayout()
        Me.grpEvenEmpha.SuspendLayout()
        Me.EvenEmpha_grpNormalSetting.SuspendLayout()
        Me.grpDefect.SuspendLayout()
        Me.Defect_grpMaskSetting.SuspendLayout()
        Me.Defect_grpMode.SuspendLayout()
        Me.Defect_grpNoise.SuspendLayout()
        Me.grpTarget.SuspendLayout()
        Me.grpColorGray.SuspendLayout()
        CType(Me.ColorGray_pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLabeling.SuspendLayout()
        Me.grpCalc.SuspendLayout()
        Me.grpCustom.SuspendLayout()
        Me.grpExtract.SuspendLayout()
        Me.grpShading.SuspendLayout()
        Me.grpHalation.SuspendLayout()
        Me.grpListFilter.SuspendLayout()
        CType(Me.pbMoveLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEven.SuspendLayout()
        Me.grpBinary.SuspendLayout()
        Me.grpMultiImg.SuspendLayout()
        Me.grpNormal.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.tabRegion.SuspendLayout()
        Me.tabImage.SuspendLayout()
        Me.grpOutImage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabFilter)
        Me.tcNormal.Controls.Add(Me.tabRegion)
        Me.tcNormal.Controls.Add(Me.tabImage)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabFilter
        '
        Me.tabFilter.Controls.Add(Me.imgMainToolStrip)
        Me.tabFilter.Controls.Add(Me.grpLabelingSetting)
        Me.tabFilter.Controls.Add(Me.grpImage)
        Me.tabFilter.Controls.Add(Me.grpDisplay)
        Me.tabFilter.Controls.Add(Me.lblAttention)
        Me.tabFilter.Controls.Add(Me.grpDetector)
        Me.tabFilter.Controls.Add(Me.grpEvenEmpha)
        Me.tabFilter.Controls.Add(Me.grpDefect)
        Me.tabFilter.Controls.Add(Me.grpTarget)
        Me.tabFilter.Controls.Add(Me.grpColorGray)
        Me.tabFilter.Controls.Add(Me.grpLabeling)
        Me.tabFilter.Controls.Add(Me.grpCalc)
        Me.tabFilter.Controls.Add(Me.grpCustom)
        Me.tabFilter.Controls.Add(Me.grpExtract)
        Me.tabFilter.Controls.Add(Me.grpShading)
        Me.tabFilter.Controls.Add(Me.grpHalation)
        Me.tabFilter.Controls.Add(Me.grpListFilter)
        Me.tabFilter.Controls.Add(Me.grpEven)
        Me.tabFilter.Controls.Add(Me.grpBinary)
        Me.tabFilter.Controls.Add(Me.grpMultiImg)
        Me.tabFilter.Controls.Add(Me.grpNormal)
        Me.tabFilter.Controls.Add(Me.grpDispImage)
        Me.tabFilter.Controls.Add(Me.btnCancel)
        Me.tabFilter.Controls.Add(Me.btnOK)
        Me.tabFilter.Controls.Add(Me.imgMain)
        Me.tabFilter.Location = New System.Drawing.Point(4, 23)
        Me.tabFilter.Name = "tabFilter"
        Me.tabFilter.Size = New System.Drawing.Size(1016, 701)
        Me.tabFilter.TabIndex = 0
        Me.tabFilter.Text = "前処理設定"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.INDIRECT
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 483)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 31
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'grpLabelingSetting
        '
        Me.grpLabelingSetting.Controls.Add(Me.Labeling_cbExtValue3)
        Me.grpLabelingSetting.Controls.Add(Me.Labeling_cbExtValue2)
        Me.grpLabelingSetting.Controls.Add(Me.Labeling_cbExtValue1)
        Me.grpLabelingSetting.Controls.Add(Me.chkDispFlag2)
        Me.grpLabelingSetting.Controls.Add(Me.chkDispFlag3)
        Me.grpLabelingSetting.Controls.Add(Me.chkDispFlag1)
        Me.grpLabelingSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLabelingSetting.FrameWidth = 2
        Me.grpLabelingSetting.Location = New System.Drawing.Point(685, 495)
        Me.grpLabelingSetting.Name = "grpLabelingSetting"
        Me.grpLabelingSetting.Size = New System.Drawing.Size(290, 120)
        Me.grpLabelingSetting.TabIndex = 0
        Me.grpLabelingSetting.TextIdent = "ShowSettingMeasResult"
        Me.grpLabelingSetting.TitleColor = System.Drawing.Color.Black
        Me.grpLabelingSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLabelingSetting.TitleText = "表示設定（計測値）"
        Me.grpLabelingSetting.TransparentBackground = False
        Me.grpLabelingSetting.Visible = False
        '
        'Labeling_cbExtValue3
        '
        Me.Labeling_cbExtValue3.DataIdent = "testDispCond2"
        Me.Labeling_cbExtValue3.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.Labeling_cbExtValue3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbExtValue3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_cbExtValue3.Location = New System.Drawing.Point(47, 78)
        Me.Labeling_cbExtValue3.Name = "Labeling_cbExtValue3"
        Me.Labeling_cbExtValue3.RefreshWindow = Me.imgMain
        Me.Labeling_cbExtValue3.Size = New System.Drawing.Size(217, 21)
        Me.Labeling_cbExtValue3.TabIndex = 65
        Me.Labeling_cbExtValue3.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.NOTHING
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 3)
        Me.imgMain.magnification = -1
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'Labeling_cbExtValue2
        '
        Me.Labeling_cbExtValue2.DataIdent = "testDispCond1"
        Me.Labeling_cbExtValue2.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.Labeling_cbExtValue2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbExtValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_cbExtValue2.Location = New System.Drawing.Point(47, 51)
        Me.Labeling_cbExtValue2.Name = "Labeling_cbExtValue2"
        Me.Labeling_cbExtValue2.RefreshWindow = Me.imgMain
        Me.Labeling_cbExtValue2.Size = New System.Drawing.Size(217, 21)
        Me.Labeling_cbExtValue2.TabIndex = 64
        Me.Labeling_cbExtValue2.UnitNo = -1
        '
        'Labeling_cbExtValue1
        '
        Me.Labeling_cbExtValue1.DataIdent = "testDispCond0"
        Me.Labeling_cbExtValue1.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.Labeling_cbExtValue1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbExtValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_cbExtValue1.Location = New System.Drawing.Point(47, 24)
        Me.Labeling_cbExtValue1.Name = "Labeling_cbExtValue1"
        Me.Labeling_cbExtValue1.RefreshWindow = Me.imgMain
        Me.Labeling_cbExtValue1.Size = New System.Drawing.Size(217, 21)
        Me.Labeling_cbExtValue1.TabIndex = 63
        Me.Labeling_cbExtValue1.UnitNo = -1
        '
        'chkDispFlag2
        '
        Me.chkDispFlag2.DataIdent = "testDispFlag1"
        Me.chkDispFlag2.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.chkDispFlag2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispFlag2.Location = New System.Drawing.Point(16, 49)
        Me.chkDispFlag2.Name = "chkDispFlag2"
        Me.chkDispFlag2.RefreshWindow = Me.imgMain
        Me.chkDispFlag2.Size = New System.Drawing.Size(25, 25)
        Me.chkDispFlag2.TabIndex = 62
        Me.chkDispFlag2.TextIdent = ""
        Me.chkDispFlag2.UnitNo = -1
        Me.chkDispFlag2.ValueOff = 0
        Me.chkDispFlag2.ValueOn = 1
        '
        'chkDispFlag3
        '
        Me.chkDispFlag3.DataIdent = "testDispFlag2"
        Me.chkDispFlag3.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.chkDispFlag3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispFlag3.Location = New System.Drawing.Point(16, 76)
        Me.chkDispFlag3.Name = "chkDispFlag3"
        Me.chkDispFlag3.RefreshWindow = Me.imgMain
        Me.chkDispFlag3.Size = New System.Drawing.Size(25, 25)
        Me.chkDispFlag3.TabIndex = 61
        Me.chkDispFlag3.TextIdent = ""
        Me.chkDispFlag3.UnitNo = -1
        Me.chkDispFlag3.ValueOff = 0
        Me.chkDispFlag3.ValueOn = 1
        '
        'chkDispFlag1
        '
        Me.chkDispFlag1.DataIdent = "testDispFlag0"
        Me.chkDispFlag1.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.chkDispFlag1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispFlag1.Location = New System.Drawing.Point(16, 22)
        Me.chkDispFlag1.Name = "chkDispFlag1"
        Me.chkDispFlag1.RefreshWindow = Me.imgMain
        Me.chkDispFlag1.Size = New System.Drawing.Size(25, 25)
        Me.chkDispFlag1.TabIndex = 59
        Me.chkDispFlag1.TextIdent = ""
        Me.chkDispFlag1.UnitNo = -1
        Me.chkDispFlag1.ValueOff = 0
        Me.chkDispFlag1.ValueOn = 1
        '
        'grpImage
        '
        Me.grpImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImage.FrameWidth = 2
        Me.grpImage.Location = New System.Drawing.Point(72, 588)
        Me.grpImage.Name = "grpImage"
        Me.grpImage.Size = New System.Drawing.Size(224, 80)
        Me.grpImage.TabIndex = 1
        Me.grpImage.TextIdent = "DisplaySetting"
        Me.grpImage.TitleColor = System.Drawing.Color.Black
        Me.grpImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpImage.TitleText = "表示設定"
        Me.grpImage.TransparentBackground = True
        Me.grpImage.Visible = False
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.chkResultImage)
        Me.grpDisplay.Controls.Add(Me.chkDispProfile)
        Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplay.FrameWidth = 2
        Me.grpDisplay.Location = New System.Drawing.Point(30, 5)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Size = New System.Drawing.Size(224, GrpDisplayY1)
        Me.grpDisplay.TabIndex = 2
        Me.grpDisplay.TextIdent = "DisplaySetting"
        Me.grpDisplay.TitleColor = System.Drawing.Color.Black
        Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplay.TitleText = "表示設定"
        Me.grpDisplay.TransparentBackground = True
        Me.grpDisplay.Visible = False
        '
        'chkResultImage
        '
        Me.chkResultImage.DataIdent = ""
        Me.chkResultImage.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.chkResultImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkResultImage.Location = New System.Drawing.Point(8, 28)
        Me.chkResultImage.Name = "chkResultImage"
        Me.chkResultImage.RefreshWindow = Me.imgMain
        Me.chkResultImage.Size = New System.Drawing.Size(152, 21)
        Me.chkResultImage.TabIndex = 10
        Me.chkResultImage.Text = "変換後画像表示"
        Me.chkResultImage.TextIdent = "ResultImage"
        Me.chkResultImage.UnitNo = -1
        Me.chkResultImage.ValueOff = 0
        Me.chkResultImage.ValueOn = 1
        '
        'chkDispProfile
        '
        Me.chkDispProfile.DataIdent = ""
        Me.chkDispProfile.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.chkDispProfile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispProfile.Location = New System.Drawing.Point(8, 60)
        Me.chkDispProfile.Name = "chkDispProfile"
        Me.chkDispProfile.RefreshWindow = Me.imgMain
        Me.chkDispProfile.Size = New System.Drawing.Size(152, 21)
        Me.chkDispProfile.TabIndex = 11
        Me.chkDispProfile.Text = "プロファイル表示"
        Me.chkDispProfile.TextIdent = "DispProfile"
        Me.chkDispProfile.UnitNo = -1
        Me.chkDispProfile.ValueOff = 0
        Me.chkDispProfile.ValueOn = 1
        '
        'lblAttention
        '
        Me.lblAttention.DataIdent = ""
        Me.lblAttention.DataType = FZ_CustomControl.DATATYPE.INDIRECT
        Me.lblAttention.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAttention.ForeColor = System.Drawing.Color.Red
        Me.lblAttention.Location = New System.Drawing.Point(30, 71)
        Me.lblAttention.Name = "lblAttention"
        Me.lblAttention.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAttention.RefreshWindow = Nothing
        Me.lblAttention.Size = New System.Drawing.Size(224, 26)
        Me.lblAttention.StopChangeEvent = True
        Me.lblAttention.TabIndex = 13
        Me.lblAttention.Text = "本フォルタはモノクロ画像のみ対応"
        Me.lblAttention.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAttention.TextIdent = "Attention"
        Me.lblAttention.TransparentBackground = True
        Me.lblAttention.UnitNo = -1
        Me.lblAttention.Visible = False
        '
        'grpDetector
        '
        Me.grpDetector.Controls.Add(Me.Detector_grpSizeAndStrength)
        Me.grpDetector.Controls.Add(Me.Guided_vsCount)
        Me.grpDetector.Controls.Add(Me.Guided_lblCount)
        Me.grpDetector.Controls.Add(Me.Detector_valThinningNum)
        Me.grpDetector.Controls.Add(Me.Detector_lblThinningNum)
        Me.grpDetector.Controls.Add(Me.Detector_grpLevelAndSize)
        Me.grpDetector.Controls.Add(Me.Detector_cmbFilterType)
        Me.grpDetector.Controls.Add(Me.Detector_grpAdvancedSetting)
        Me.grpDetector.Controls.Add(Me.Detector_ssThinningNum)
        Me.grpDetector.Controls.Add(Me.Detector_valFiltKernelSize)
        Me.grpDetector.Controls.Add(Me.Detector_lblFiltKernelSize)
        Me.grpDetector.Controls.Add(Me.Detector_lblFilterType)
        Me.grpDetector.Controls.Add(Me.Detector_grpDirectionSelect)
        Me.grpDetector.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetector.FrameWidth = 2
        Me.grpDetector.Location = New System.Drawing.Point(357, 108)
        Me.grpDetector.Name = "grpDetector"
        Me.grpDetector.Size = New System.Drawing.Size(366, 524)
        Me.grpDetector.TabIndex = 14
        Me.grpDetector.TextIdent = "LineDetector"
        Me.grpDetector.TitleColor = System.Drawing.Color.Black
        Me.grpDetector.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDetector.TitleText = "線欠陥抽出フィルタ"
        Me.grpDetector.TransparentBackground = False
        Me.grpDetector.Visible = False
        '
        'Detector_grpSizeAndStrength
        '
        Me.Detector_grpSizeAndStrength.Controls.Add(Me.Guided_lblFilterSizeValue)
        Me.Detector_grpSizeAndStrength.Controls.Add(Me.Guided_lblFilterSize)
        Me.Detector_grpSizeAndStrength.Controls.Add(Me.Guided_ssFilterSize)
        Me.Detector_grpSizeAndStrength.Controls.Add(Me.Guided_ssFilterStrength)
        Me.Detector_grpSizeAndStrength.FrameColor = System.Drawing.Color.RoyalBlue
        Me.Detector_grpSizeAndStrength.FrameWidth = 0
        Me.Detector_grpSizeAndStrength.Location = New System.Drawing.Point(64, 100)
        Me.Detector_grpSizeAndStrength.Name = "Detector_grpSizeAndStrength"
        Me.Detector_grpSizeAndStrength.Size = New System.Drawing.Size(348, 171)
        Me.Detector_grpSizeAndStrength.TabIndex = 0
        Me.Detector_grpSizeAndStrength.TextIdent = ""
        Me.Detector_grpSizeAndStrength.TitleColor = System.Drawing.Color.Black
        Me.Detector_grpSizeAndStrength.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_grpSizeAndStrength.TitleText = ""
        Me.Detector_grpSizeAndStrength.TransparentBackground = False
        Me.Detector_grpSizeAndStrength.Visible = False
        '
        'Guided_lblFilterSizeValue
        '
        Me.Guided_lblFilterSizeValue.DataIdent = ""
        Me.Guided_lblFilterSizeValue.DataType = FZ_CustomControl.DATATYPE.INDIRECT
        Me.Guided_lblFilterSizeValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Guided_lblFilterSizeValue.Location = New System.Drawing.Point(268, 9)
        Me.Guided_lblFilterSizeValue.Name = "Guided_lblFilterSizeValue"
        Me.Guided_lblFilterSizeValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Guided_lblFilterSizeValue.RefreshWindow = Nothing
        Me.Guided_lblFilterSizeValue.Size = New System.Drawing.Size(60, 20)
        Me.Guided_lblFilterSizeValue.StopChangeEvent = True
        Me.Guided_lblFilterSizeValue.TabIndex = 106
        Me.Guided_lblFilterSizeValue.Text = "n X n"
        Me.Guided_lblFilterSizeValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Guided_lblFilterSizeValue.TextIdent = ""
        Me.Guided_lblFilterSizeValue.TransparentBackground = True
        Me.Guided_lblFilterSizeValue.UnitNo = -1
        '
        'Guided_lblFilterSize
        '
        Me.Guided_lblFilterSize.DataIdent = ""
        Me.Guided_lblFilterSize.DataType = FZ_CustomControl.DATATYPE.INDIRECT
        Me.Guided_lblFilterSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Guided_lblFilterSize.Location = New System.Drawing.Point(15, 12)
        Me.Guided_lblFilterSize.Name = "Guided_lblFilterSize"
        Me.Guided_lblFilterSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Guided_lblFilterSize.RefreshWindow = Nothing
        Me.Guided_lblFilterSize.Size = New System.Drawing.Size(116, 17)
        Me.Guided_lblFilterSize.StopChangeEvent = True
        Me.Guided_lblFilterSize.TabIndex = 105
        Me.Guided_lblFilterSize.Text = "フィルタサイズ  : "
        Me.Guided_lblFilterSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Guided_lblFilterSize.TextIdent = "FilterSize"
        Me.Guided_lblFilterSize.TransparentBackground = True
        Me.Guided_lblFilterSize.UnitNo = -1
        '
        'Guided_ssFilterSize
        '
        Me.Guided_ssFilterSize.DataIdent = "filterSize"
        Me.Guided_ssFilterSize.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.Guided_ssFilterSize.DecimalDigits = 0
        Me.Guided_ssFilterSize.Interval = 100
        Me.Guided_ssFilterSize.LargeChange = 1.0R
        Me.Guided_ssFilterSize.Location = New System.Drawing.Point(15, 35)
        Me.Guided_ssFilterSize.MaxValue = 65.0R
        Me.Guided_ssFilterSize.Measurement = 7.0R
        Me.Guided_ssFilterSize.MinValue = 3.0R
        Me.Guided_ssFilterSize.Name = "Guided_ssFilterSize"
        Me.Guided_ssFilterSize.PushMargin = 500
        Me.Guided_ssFilterSize.RefreshWindow = Me.imgMain
        Me.Guided_ssFilterSize.Size = New System.Drawing.Size(313, 45)
        Me.Guided_ssFilterSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ODD
        Me.Guided_ssFilterSize.SmallChange = 1.0R
        Me.Guided_ssFilterSize.StopChangeEvent = True
        Me.Guided_ssFilterSize.TabIndex = 104
        Me.Guided_ssFilterSize.TabStop = False
        Me.Guided_ssFilterSize.Text = "SliderSet1"
        Me.Guided_ssFilterSize.TextIdent = ""
        Me.Guided_ssFilterSize.TickFrequency = 1.0R
        Me.Guided_ssFilterSize.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Guided_ssFilterSize.Title = "フィルタサイズ"
        Me.Guided_ssFilterSize.TrackBarOnly = True
        Me.Guided_ssFilterSize.TransparentBackground = True
        Me.Guided_ssFilterSize.UnitNo = -1
        '
        'Guided_ssFilterStrength
        '
        Me.Guided_ssFilterStrength.DataIdent = "lineSize"
        Me.Guided_ssFilterStrength.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.Guided_ssFilterStrength.DecimalDigits = 0
        Me.Guided_ssFilterStrength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Guided_ssFilterStrength.Interval = 10
        Me.Guided_ssFilterStrength.LargeChange = 10.0R
        Me.Guided_ssFilterStrength.Location = New System.Drawing.Point(15, 90)
        Me.Guided_ssFilterStrength.MaxValue = 100.0R
        Me.Guided_ssFilterStrength.Measurement = 1.0R
        Me.Guided_ssFilterStrength.MinValue = 1.0R
        Me.Guided_ssFilterStrength.Name = "Guided_ssFilterStrength"
        Me.Guided_ssFilterStrength.PushMargin = 500
        Me.Guided_ssFilterStrength.RefreshWindow = Me.imgMain
        Me.Guided_ssFilterStrength.Size = New System.Drawing.Size(313, 70)
        Me.Guided_ssFilterStrength.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ODD
        Me.Guided_ssFilterStrength.SmallChange = 1.0R
        Me.Guided_ssFilterStrength.StopChangeEvent = True
        Me.Guided_ssFilterStrength.TabIndex = 100
        Me.Guided_ssFilterStrength.TabStop = False
        Me.Guided_ssFilterStrength.Text = "SliderSet2"
        Me.Guided_ssFilterStrength.TextIdent = "FilterStrength"
        Me.Guided_ssFilterStrength.TickFrequency = 1.0R
        Me.Guided_ssFilterStrength.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Guided_ssFilterStrength.Title = "フィルタ強度 ："
        Me.Guided_ssFilterStrength.TrackBarOnly = False
        Me.Guided_ssFilterStrength.TransparentBackground = True
        Me.Guided_ssFilterStrength.UnitNo = -1
        '
        'Guided_vsCount
        '
        Me.Guided_vsCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.Guided_vsCount.DataIdent = "FilterCount"
        Me.Guided_vsCount.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.Guided_vsCount.DecimalDigits = 0
        Me.Guided_vsCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Guided_vsCount.Interval = 1
        Me.Guided_vsCount.Location = New System.Drawing.Point(161, 516)
        Me.Guided_vsCount.MaxValue = 9.0R
        Me.Guided_vsCount.MinValue = 1.0R
        Me.Guided_vsCount.Name = "Guided_vsCount"
        Me.Guided_vsCount.PushChange = 1.0R
        Me.Guided_vsCount.PushMargin = 500
        Me.Guided_vsCount.RefreshWindow = Me.imgMain
        Me.Guided_vsCount.Size = New System.Drawing.Size(166, 25)
        Me.Guided_vsCount.StopChangeEvent = True
        Me.Guided_vsCount.TabIndex = 107
        Me.Guided_vsCount.Tag = "_Normal_count"
        Me.Guided_vsCount.Text = "ValueSetControl1"
        Me.Guided_vsCount.TextIdent = ""
        Me.Guided_vsCount.TransparentBackground = True
        Me.Guided_vsCount.UnitNo = -1
        Me.Guided_vsCount.Value = 1.0R
        '
        'Guided_lblCount
        '
        Me.Guided_lblCount.DataIdent = ""
        Me.Guided_lblCount.DataType = FZ_CustomControl.DATATYPE.INDIRECT
        Me.Guided_lblCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Guided_lblCount.Location = New System.Drawing.Point(14, 523)
        Me.Guided_lblCount.Name = "Guided_lblCount"
        Me.Guided_lblCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Guided_lblCount.RefreshWindow = Nothing
        Me.Guided_lblCount.Size = New System.Drawing.Size(120, 17)
        Me.Guided_lblCount.StopChangeEvent = True
        Me.Guided_lblCount.TabIndex = 106
        Me.Guided_lblCount.Text = "回数 :"
        Me.Guided_lblCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Guided_lblCount.TextIdent = "Count"
        Me.Guided_lblCount.TransparentBackground = True
        Me.Guided_lblCount.UnitNo = -1
        '
        'Detector_valThinningNum
        '
        Me.Detector_valThinningNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.Detector_valThinningNum.DataIdent = "thinningNum"
        Me.Detector_valThinningNum.DataType = FZ_CustomControl.DATATYPE.POINT
        Me.Detector_valThinningNum.DecimalDigits = 0
        Me.Detector_valThinningNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_valThinningNum.Interval = 1
        Me.Detector_valThinningNum.Location = New System.Drawing.Point(171, 313)
        Me.Detector_valThinningNum.MaxValue = 4.0R
        Me.Detector_valThinningNum.MinValue = 0.0R
        Me.Detector_valThinningNum.Name = "Detector_valThinningNum"
        Me.Detector_valThinningNum.PushChange = 1.0R
        Me.Detector_valThinningNum.PushMargin = 500
        Me.Detector_valThinningNum.RefreshWindow = Me.imgMain
        Me.Detector_valThinningNum.Size = New System.Drawing.Size(166, 25)
        Me.Detector_valThinningNum.StopChangeEvent = True
        Me.InitializeDetector()
        Me.InitializeDefectTarget()
        Me.InitializeColorGrayLabeling()
        Me.InitializeCalcCustom()
        Me.InitializeExtractShading()
        Me.InitializeFilterList()
        Me.InitializeTabs()
    End Sub

End Class
