Imports FZ_CustomControl
Imports FilterAdvancedUI.Tests.HostSession

''' <summary>The filter panels: their controls bound to the selected filter's keys.</summary>
Public Class PanelTests

    ''' <summary>
    ''' Row 1 of the sample scene is edited, so every key ends in 01.
    ''' </summary>
    <Fact>
    Public Sub SourceImageStoresTheKindTheParsedUnitAndTheEarlierFilter()
        Dim unitEnabled, filterEnabled As Boolean
        Call New HostSession().Run(
            Sub(form)
                Edit(form, 1)
                Dim kind As ComboBoxEx = Find(Of ComboBoxEx)(form, "cmbTargetImage")
                ' Kind index 2 is the one that enables the unit combo; the unit combo's index 1 is
                ' expected to be stored as targetUnit01=2.
                kind.SelectedIndex = 2
                unitEnabled = Find(Of ComboBoxEx)(form, "cbUnitImage").Enabled
                Find(Of ComboBoxEx)(form, "cbUnitImage").SelectedIndex = 1
                ' Switching to kind 3 afterwards enables the filter combo but leaves the stored
                ' unit at 2; picking the filter combo's first entry is expected to store
                ' targetNo01 as -1.
                kind.SelectedIndex = 3
                filterEnabled = Find(Of ComboBoxEx)(form, "cmbFilterImage").Enabled
                Find(Of ComboBoxEx)(form, "cmbFilterImage").SelectedIndex = 0
            End Sub)
        Assert.True(unitEnabled)
        Assert.True(filterEnabled)
        Assert.Equal(3, Number("targetKind01"))
        Assert.Equal(2, Number("targetUnit01"))
        Assert.Equal(-1, Number("targetNo01"))
    End Sub

    <Fact>
    Public Sub NormalGroupBindsToEachFiltersKeysAndHidesTheMaskForPrewitt()
        Dim maskShown, maskShownForPrewitt As Boolean
        Dim title As String = Nothing
        ' Filters(5,10) gives row 0 the Median kind and row 1 the Prewitt kind, each with its own
        ' key prefix, 00_Median_ and 01_Prewitt_.
        Call New HostSession(Filters(5, 10)).Run(
            Sub(form)
                Edit(form, 0)
                maskShown = Find(Of RadioButtonEx)(form, "normal_rdoMask55").Visible
                title = Find(Of GroupPanel)(form, "grpNormal").TitleText
                Find(Of ValueSetControl)(form, "normal_valFilterCount").Value = 3
                ' The 5x5 mask radio is stored as maskSize 1, and the result-image box is stored
                ' under the Median key medianImage.
                Find(Of RadioButtonEx)(form, "normal_rdoMask55").Checked = True
                Find(Of CheckBoxEx)(form, "chkResultImage").Checked = True
                ' The panel's OK is pressed before editing the next row, so that row 0's values
                ' are stored before the same controls are bound to row 1.
                Click(form, "btnPanelOK")
                Edit(form, 1)
                maskShownForPrewitt = Find(Of RadioButtonEx)(form, "normal_rdoMask55").Visible
                Find(Of ValueSetControl)(form, "normal_valFilterCount").Value = 4
            End Sub)
        Assert.True(maskShown)
        Assert.False(maskShownForPrewitt)
        Assert.Equal("Median", title)
        Assert.Equal(3, Number("00_Median_count"))
        Assert.Equal(1, Number("00_Median_maskSize"))
        Assert.Equal(1, Number("00_Median_medianImage"))
        Assert.Equal(4, Number("01_Prewitt_count"))
    End Sub

    <Fact>
    Public Sub HalationShowsTheGrayLayoutForMonochromeAndTheRadiosPickTheColourSliders()
        Dim gray As Boolean() = Nothing
        Dim individual As Boolean() = Nothing
        ' Both rows are kind 13, but row 0 has format 1 and row 1 has format 3, so the same panel
        ' shows its gray layout for one and its colour layout for the other.
        Call New HostSession(Filters(13, 13) & "imageFormat00=1" & vbLf & "imageFormat01=3" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                gray = {Find(Of LabelEx)(form, "Halation_lblGray").Visible, Find(Of LimitSlider)(form, "Halation_lsRed").Visible}
                ' In the gray layout the common slider's lower limit is stored as
                ' 00_Halation_lowGray.
                Find(Of LimitSlider)(form, "Halation_lsCommon").LowValue = 20
                Click(form, "btnPanelOK")
                Edit(form, 1)
                ' The individual radio disables the common slider and enables the per-colour
                ' sliders, and is stored as colorMode 1.
                Find(Of RadioButtonEx)(form, "Halation_rbInd").Checked = True
                individual = {Find(Of LimitSlider)(form, "Halation_lsCommon").Enabled, Find(Of LimitSlider)(form, "Halation_lsRed").Enabled}
            End Sub)
        Assert.Equal({True, False}, gray)
        Assert.Equal(20, Number("00_Halation_lowGray"))
        Assert.Equal({False, True}, individual)
        Assert.Equal(1, Number("01_Halation_colorMode"))
    End Sub

    <Fact>
    Public Sub ShadingStoresAnEvenSizeAsTheOddOneBelowAndRank2GainFollowsItsMethod()
        Dim sizeText As String = Nothing
        Dim gain As Boolean() = Nothing
        Call New HostSession(Filters(14, 15)).Run(
            Sub(form)
                Edit(form, 0)
                ' The filter size is held odd: 8 is stored as the odd size below it, 7, and the
                ' label shows 7 X 7.
                Find(Of SliderSet)(form, "Shading_ssFilterSize").Measurement = 8
                sizeText = Find(Of LabelEx)(form, "Shading_lblSize").Text
                Click(form, "btnPanelOK")
                Edit(form, 1)
                Dim method As ComboBoxEx = Find(Of ComboBoxEx)(form, "Shading_cbMethod")
                ' Rank2's gain slider is disabled for method 1 and enabled for method 0; the
                ' method is set back to 0 last, so correctMethod ends at 0.
                method.SelectedIndex = 1
                Dim afterOne As Boolean = Find(Of SliderSet)(form, "Shading_ssGain").Enabled
                method.SelectedIndex = 0
                gain = {afterOne, Find(Of SliderSet)(form, "Shading_ssGain").Enabled}
            End Sub)
        Assert.Equal(7, Number("00_Shading_filterSize"))
        Assert.Equal("7 X 7", sizeText)
        Assert.Equal({False, True}, gain)
        Assert.Equal(0, Number("01_Rank2_correctMethod"))
    End Sub

    ''' <summary>Opens the coefficient dialog of the open custom panel and lets answer work in it.</summary>
    Private Shared Sub EditCoefficients(ByVal form As FilterAdvanced_UI.NormalForm, ByVal answer As Action(Of Form))
        ' The handler is registered before the click because the coefficient dialog is modal:
        ' Click does not return until the dialog closes, and the timer in WhenShown fires from
        ' within the dialog's message loop.
        WhenShown("FilterCoef", answer)
        Click(form, "Cusom_btnCoef")
    End Sub

    <Fact>
    Public Sub CoefficientDialogShowsTheStoredGridAndWritesBackOnOKOnly()
        Dim shown As String() = Nothing
        ' maskSize=1 gives a 5x5 grid of 25 cells, and coef006 is set to 5 so its place in the
        ' list can be checked.
        Call New HostSession(Filters(17) & "00_CustomLine_maskSize=1" & vbLf & "00_CustomLine_coef006=5" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                EditCoefficients(form,
                    Sub(dialog)
                        Dim cells As ListView = Find(Of ListView)(dialog, "lvCoef")
                        shown = cells.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                        ' List items go down each column while keys go across rows, so item 5
                        ' (column 1, row 0) is key 0*5+1 = coef001, which receives -7.
                        cells.Items(5).Selected = True
                        Find(Of ValueSetControl)(dialog, "vsCoef").Value = -7
                        Click(dialog, "btnOK")
                    End Sub)
                EditCoefficients(form,
                    Sub(dialog)
                        ' With all-edit checked, the value goes to every checked cell: items 0 and
                        ' 24 are the corners, keys coef000 and coef024, both set to 2.
                        Find(Of CheckBox)(dialog, "cbAllEdit").Checked = True
                        Dim cells As ListView = Find(Of ListView)(dialog, "lvCoef")
                        cells.Items(0).Checked = True
                        cells.Items(24).Checked = True
                        Find(Of ValueSetControl)(dialog, "vsCoef").Value = 2
                        Click(dialog, "btnOK")
                    End Sub)
                EditCoefficients(form,
                    Sub(dialog)
                        Dim cells As ListView = Find(Of ListView)(dialog, "lvCoef")
                        ' Item 3 is column 0, row 3, which is key 3*5+0 = coef015; it must stay 0
                        ' because this dialog is closed with Cancel.
                        cells.Items(3).Selected = True
                        Find(Of ValueSetControl)(dialog, "vsCoef").Value = 9
                        Click(dialog, "btnCancel")
                    End Sub)
            End Sub)
        ' Cells go down each column: cell 1 is row 1 of column 0, coefficient 5.
        Assert.Equal(25, shown.Length)
        Assert.Equal("5", shown(6))
        Assert.Equal(-7, Number("00_CustomLine_coef001"))
        Assert.Equal(2, Number("00_CustomLine_coef000"))
        Assert.Equal(2, Number("00_CustomLine_coef024"))
        Assert.Equal(0, Number("00_CustomLine_coef015"))
    End Sub

    <Fact>
    Public Sub CalcKindSwitchesModesAndRangeAndMultiImgKindSwitchesTheModeKey()
        Dim shift As Object() = Nothing
        Dim bitValue As Boolean() = Nothing
        Dim regionForTrans As Boolean
        ' Row 0 is the Calc filter (kind 19) and row 1 the MultiImg filter (kind 20).
        Call New HostSession(Filters(19, 20)).Run(
            Sub(form)
                Edit(form, 0)
                Dim kind As ComboBoxEx = Find(Of ComboBoxEx)(form, "Calc_cbKind")
                Dim value As ValueSetControl = Find(Of ValueSetControl)(form, "Calc_vsValue")
                kind.SelectedIndex = 1
                ' Mode 3 under kind 1 disables the operand value and mode 0 enables it again; both
                ' states are captured for the assertion.
                Find(Of ComboBoxEx)(form, "Calc_cbMode").SelectedIndex = 3
                Dim withNot As Boolean = value.Enabled
                Find(Of ComboBoxEx)(form, "Calc_cbMode").SelectedIndex = 0
                bitValue = {withNot, value.Enabled}
                kind.SelectedIndex = 2
                ' Under kind 2 the mode combo is expected to hold 2 entries, the value range to be
                ' 1..8 and the region slider to be hidden.
                shift = {Find(Of ComboBoxEx)(form, "Calc_cbMode").Items.Count, value.MinValue, value.MaxValue, Find(Of LimitSlider)(form, "Calc_lsRegion").Visible}
                ' Mode index 1 chosen while kind 2 is selected is stored as shiftMode 1, and it
                ' stays stored after the kind moves on to 3.
                Find(Of ComboBoxEx)(form, "Calc_cbMode").SelectedIndex = 1
                kind.SelectedIndex = 3
                regionForTrans = Find(Of LimitSlider)(form, "Calc_lsRegion").Visible
                Click(form, "btnPanelOK")
                Edit(form, 1)
                Find(Of ComboBoxEx)(form, "MultiImg_cbKind").SelectedIndex = 1
                ' With MultiImg kind 1, the mode combo writes bitMode, so calcMode is expected to
                ' keep its value of 0.
                Find(Of ComboBoxEx)(form, "MultiImg_cbMode").SelectedIndex = 2
                Find(Of ComboBoxEx)(form, "cmbTargetImage2").SelectedIndex = 1
            End Sub)
        ' NOT takes no operand; AND does.
        Assert.Equal({False, True}, bitValue)
        Assert.Equal(New Object() {2, 1.0, 8.0, False}, shift)
        Assert.True(regionForTrans)
        Assert.Equal(1, Number("00_Calc_shiftMode"))
        Assert.Equal(3, Number("00_Calc_kind"))
        Assert.Equal(2, Number("01_MultiImg_bitMode"))
        Assert.Equal(0, Number("01_MultiImg_calcMode"))
        Assert.Equal(1, Number("01_MultiImg_targetKind2"))
    End Sub

    <Fact>
    Public Sub BinaryStoresItsLevelsAndColorGrayEnablesGainsAndRangesByMode()
        Dim gains As Boolean() = Nothing
        Dim hsvFast As Boolean() = Nothing
        Call New HostSession(Filters(21, 22)).Run(
            Sub(form)
                Edit(form, 0)
                ' The binary level's lower limit is stored as 00_Binary_lower and the invert box
                ' as 00_Binary_invert = 1.
                Find(Of GrayExtractControl)(form, "Binary_binLevel").LowValue = 100
                Find(Of CheckBoxEx)(form, "Binary_cbInvert").Checked = True
                Click(form, "btnPanelOK")
                Edit(form, 1)
                Dim mode As ComboBoxEx = Find(Of ComboBoxEx)(form, "ColorGray_cbMode")
                ' ColorGray's red gain slider is enabled for mode 8 and disabled for mode 3; the
                ' mode ends at 3, which is stored as kindColor 3.
                mode.SelectedIndex = 8
                Dim with8 As Boolean = Find(Of SliderSet)(form, "ColorGray_ssRed").Enabled
                mode.SelectedIndex = 3
                gains = {with8, Find(Of SliderSet)(form, "ColorGray_ssRed").Enabled}
                ' Kind index 1 enables the Hstd slider and disables the HRange slider, as the pair
                ' in hsvFast records.
                Find(Of ComboBoxEx)(form, "ColorGray_cbKind").SelectedIndex = 1
                hsvFast = {Find(Of SliderSet)(form, "ColorGray_ssHstd").Enabled, Find(Of SliderSet)(form, "ColorGray_ssHRange").Enabled}
            End Sub)
        Assert.Equal(100, Number("00_Binary_lower"))
        Assert.Equal(1, Number("00_Binary_invert"))
        Assert.Equal({True, False}, gains)
        Assert.Equal(3, Number("01_ColorGray_kindColor"))
        Assert.Equal({True, False}, hsvFast)
    End Sub

    <Fact>
    Public Sub LabelingConditionPanelEnablesSortWithSelectionAndMeasureShowsResults()
        Dim sortEnabled As Boolean() = Nothing
        Dim shown As String = Nothing
        ' imageFormat00=1 makes the labeling filter's image monochrome before its condition panel
        ' is opened with Extract_btnCond.
        Call New HostSession(Filters(16) & "imageFormat00=1" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                Click(form, "Extract_btnCond")
                Dim selection As CheckBoxEx = Find(Of CheckBoxEx)(form, "Labeling_cbSelect")
                ' Sort is read before and after Selection is checked; it is expected to be enabled
                ' only once selection is on, which is stored as labelSelect 1.
                Dim before As Boolean = Find(Of ComboBoxEx)(form, "Labeling_cbSort").Enabled
                selection.Checked = True
                sortEnabled = {before, Find(Of ComboBoxEx)(form, "Labeling_cbSort").Enabled}
                ' The upper limit of this box is expected to be stored as 00_Labeling_extMax0.
                Find(Of LimitBox)(form, "Labeling_lbxExtV1").UppValue = 40
                ' The measured maximum is written straight into the unit data as the host's
                ' result; after Measure it is shown to four decimals as 12.5000 in lblMaxNum1.
                Data("Labeling_Max0") = "12.5"
                Click(form, "Labeling_btnMeasure")
                shown = Find(Of LabelEx)(form, "Labeling_lblMaxNum1").Text
            End Sub)
        Assert.Equal({False, True}, sortEnabled)
        Assert.Equal(1, Number("00_Labeling_labelSelect"))
        Assert.Equal(40, Number("00_Labeling_extMax0"))
        Assert.Equal("12.5000", shown)
    End Sub

    <Fact>
    Public Sub DefectStoresTheTypeAfterTheIndexAndEnablesTheNoiseLevelForLowPass()
        Dim restored As Integer
        Dim level As Boolean() = Nothing
        ' The stored filter type is one more than the combo index: filterType=2 restores index 1,
        ' and picking index 2 stores 3.
        Call New HostSession(Filters(25) & "00_Defect_filterType=2" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                Dim type As ComboBoxEx = Find(Of ComboBoxEx)(form, "Defect_cmbFilterType")
                restored = type.SelectedIndex
                type.SelectedIndex = 2
                ' Noise radio 1 enables the noise level slider and radio 0 disables it; radio 0 is
                ' chosen last, so the stored noise is 0.
                Find(Of RadioButtonEx)(form, "Defect_rdoNoise1").Checked = True
                Dim lowPass As Boolean = Find(Of SliderSet)(form, "Defect_ssNoiseLevel").Enabled
                Find(Of RadioButtonEx)(form, "Defect_rdoNoise0").Checked = True
                level = {lowPass, Find(Of SliderSet)(form, "Defect_ssNoiseLevel").Enabled}
            End Sub)
        Assert.Equal(1, restored)
        Assert.Equal(3, Number("00_Defect_filterType"))
        Assert.Equal({True, False}, level)
        Assert.Equal(0, Number("00_Defect_noise"))
    End Sub

    <Fact>
    Public Sub EvenEmphaLimitsMoveOnlyWhenAssignedAndLowStaysBelowUpp()
        Dim enabled As Boolean() = Nothing
        ' nor=1 starts the filter normalised, which keeps the change limits disabled until the
        ' assign radio is chosen and nor becomes 0.
        Call New HostSession(Filters(26) & "00_EvenEmpha_nor=1" & vbLf & "00_EvenEmpha_displayXMax=200" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                Dim limits As LimitSlider = Find(Of LimitSlider)(form, "EvenEmpha_lsChange")
                Dim normalized As Boolean = limits.Enabled
                Find(Of RadioButtonEx)(form, "EvenEmpha_rdoAssign").Checked = True
                enabled = {normalized, limits.Enabled}
                ' Upper is set first to 50, then lower to 60; lower is held one below upper, so 49
                ' is stored.
                limits.UppValue = 50
                limits.LowValue = 60
            End Sub)
        Assert.Equal({False, True}, enabled)
        Assert.Equal(0, Number("00_EvenEmpha_nor"))
        Assert.Equal(50, Number("00_EvenEmpha_upper"))
        Assert.Equal(49, Number("00_EvenEmpha_lower"))
    End Sub

    <Fact>
    Public Sub DetectorPanelsShowTheirOwnControlsAndSizeTextsFollowTheSlider()
        Dim line As Boolean() = Nothing
        Dim circle As Boolean() = Nothing
        Dim offsetX As Integer
        Dim sizes As String() = Nothing
        ' Rows 0 to 3 are kinds 27, 28, 29 and 30, stored under the LineDetector, Log and Guided
        ' prefixes shown in the assertions.
        Call New HostSession(Filters(27, 28, 29, 30)).Run(
            Sub(form)
                Edit(form, 0)
                line = {Find(Of GroupPanel)(form, "Detector_grpDirectionSelect").Visible, Find(Of SliderSet)(form, "Detector_ssThinningNum").Visible}
                ' For the line detector the direction group is shown and the thinning slider
                ' hidden; the Y radio is stored as direction 1.
                Find(Of RadioButtonEx)(form, "Detector_rdoDirY").Checked = True
                Click(form, "btnPanelOK")
                Edit(form, 1)
                ' For row 1 the visibility flips: the direction group is hidden and the thinning
                ' slider shown.
                circle = {Find(Of GroupPanel)(form, "Detector_grpDirectionSelect").Visible, Find(Of SliderSet)(form, "Detector_ssThinningNum").Visible}
                offsetX = Find(Of SliderSet)(form, "Detector_ssOffset").Left
                Click(form, "btnPanelOK")
                Edit(form, 2)
                ' The size label shows 2n+3 for slider value n: 2 gives 7 X 7 and 4 gives 11 X 11,
                ' while the keys store n itself.
                Find(Of SliderSet)(form, "Guided_ssFilterSize").Measurement = 2
                Dim logSize As String = Find(Of LabelEx)(form, "Guided_lblFilterSizeValue").Text
                Click(form, "btnPanelOK")
                Edit(form, 3)
                Find(Of SliderSet)(form, "Guided_ssFilterSize").Measurement = 4
                sizes = {logSize, Find(Of LabelEx)(form, "Guided_lblFilterSizeValue").Text}
            End Sub)
        Assert.Equal({True, False}, line)
        Assert.Equal(1, Number("00_LineDetector_direction"))
        Assert.Equal({False, True}, circle)
        ' The offset row moved into grpDetector sits at its own place there, not shifted by the group's X.
        Assert.Equal(101, offsetX)
        Assert.Equal({"7 X 7", "11 X 11"}, sizes)
        Assert.Equal(2, Number("02_Log_filterSize"))
        Assert.Equal(4, Number("03_Guided_filterSize"))
    End Sub

    <Fact>
    Public Sub OutputTabEnablesTheCheckedOutputsAndStoresTheImages()
        Dim enabled As Boolean() = Nothing
        Call New HostSession().Run(
            Sub(form)
                ' The outputs are on the third tab of tcNormal, so SelectedIndex 2 is selected
                ' first.
                Find(Of TabControl)(form, "tcNormal").SelectedIndex = 2
                ' Only the second output is checked, so only its image combo is expected to be
                ' enabled while the first stays disabled.
                Find(Of CheckBoxEx)(form, "cbOutImage2").Checked = True
                enabled = {Find(Of ComboBoxEx)(form, "cmbOutImage1").Enabled, Find(Of ComboBoxEx)(form, "cmbOutImage2").Enabled}
                Find(Of ComboBoxEx)(form, "cmbOutImage2").SelectedIndex = 1
                ' The destination image combo's index 3 is stored as destImageNo 3.
                Find(Of ComboBoxEx)(form, "cbOutputImage").SelectedIndex = 3
            End Sub)
        Assert.Equal({False, True}, enabled)
        Assert.Equal(1, Number("imageOutput2"))
        Assert.Equal(1, Number("imageOutNo2"))
        Assert.Equal(3, Number("destImageNo"))
    End Sub

End Class
