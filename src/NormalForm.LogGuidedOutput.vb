' Sets up one shared detector panel for two filter types, Log and Guided, and handles the
' output-image selectors. Each Open...Panel routine does three things with the same slider and
' checkbox controls. It binds them to unit data keys that start with the current filter's
' two-digit index, sets their ranges, and then shows, hides and moves controls to suit that
' filter. Guided_ssFilterSize serves both filters, so its change handler first finds the current
' filter's type in FilterInfo and then refreshes the kernel size label. The output-image handlers
' store each combo's selected index and tie each combo's enabled state to its checkbox.
Imports FZ_MacroUISupport
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Public Enum FILTER_ENABLE
        OFF_ = 0
        ON_ = 1
    End Enum

#Region " Log "
    ''' <summary>
    ''' Configures the shared panel for the Log filter: size, gain and offset sliders, a count
    ''' control, and the advanced settings group holding the offset.
    ''' </summary>
    Private Sub OpenLogPanel()

        Dim imageFormat As Integer

        ' Stores the one-based index of the filter whose settings are being shown.
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        grpDetector.TitleText = GetText("Log")

        Detector_lblOffset.Text = GetText("Offset")
        grpDetector.Tag = "Log"

        Guided_ssFilterSize.SmallChange = 1
        Guided_ssFilterSize.LargeChange = 1
        Detector_ssGain.SmallChange = 0.1
        Detector_ssOffset.LargeChange = 10
        ' Size steps 1 to 9 give kernels from 5 X 5 to 21 X 21 through LogFilterSizeText.
        Guided_ssFilterSize.MaxValue = 9
        Guided_ssFilterSize.MinValue = 1
        Detector_ssGain.MinValue = 0.1
        Detector_ssGain.MaxValue = 20

        Detector_ssOffset.MinValue = -255

        ' Keys carry the two-digit filter index, so with nowFilterNo 3 this binds to
        ' "03_Log_count". The same controls serve every filter and type, so these keys must be
        ' reassigned each time a panel opens.
        Guided_vsCount.DataIdent = nowFilterNo.ToString("00") & "_Log_count"
        Guided_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_Log_filterSize"
        Detector_ssGain.DataIdent = nowFilterNo.ToString("00") & "_Log_gain"
        Detector_ssOffset.DataIdent = nowFilterNo.ToString("00") & "_Log_offset"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Log_image"

        'コントロールの表示、非表示
        Detector_lblFilterType.Visible = False
        Detector_cmbFilterType.Visible = False
        Guided_lblCount.Visible = True
        Guided_vsCount.Visible = True
        Detector_grpAdvancedSetting.Visible = True
        Detector_grpDirectionSelect.Visible = False
        Detector_grpLevelAndSize.Visible = False
        Detector_grpSizeAndStrength.Visible = True
        Guided_ssFilterStrength.Visible = False

        Detector_ssThinningNum.Visible = False
        Detector_valThinningNum.Visible = False
        Detector_lblThinningNum.Visible = False
        Detector_valFiltKernelSize.Visible = False
        Detector_lblFiltKernelSize.Visible = False
        ' The group is only 91 pixels tall here because the strength and thinning controls are
        ' hidden for Log.
        Detector_grpSizeAndStrength.Size = New Size(Detector_grpSizeAndStrength.Size.Width, 91)

        'パス　
        Guided_lblCount.Location = New Point(21, 22)
        Guided_vsCount.Location = New Point(168, 15)

        Detector_grpSizeAndStrength.Location = New Point(6, 45)
        Detector_grpAdvancedSetting.Location = New Point(Detector_grpAdvancedSetting.Location.X, 153)

        ' Adding the OK button to grpDetector takes it out of its previous container, so it
        ' appears on this panel.
        grpDetector.Controls.Add(btnPanelOK)


        '多言語対応
        grpDetector.TitleText = GetText("Log")

        grpTarget.Visible = True
        grpDetector.Visible = True
        ' The attention label shows unless this filter's stored image format is 1.
        imageFormat = get_UnitDataN("imageFormat" & nowFilterNo.ToString("00"))
        If imageFormat = 1 Then
            lblAttention.Visible = False
        Else
            lblAttention.Visible = True
        End If

        grpDisplay.Visible = True

        ' Sets the kernel size label from the slider's current measurement, since opening the
        ' panel does not fire ValueChanged by itself.
        LogFilterSizeText()

        '２値化のオフセットをアドバンスへ移動
        grpDetector.Controls.Remove(Detector_lblOffset)
        grpDetector.Controls.Remove(Detector_ssOffset)

        Detector_grpAdvancedSetting.Controls.Add(Detector_lblOffset)
        Detector_grpAdvancedSetting.Controls.Add(Detector_ssOffset)
        Detector_grpAdvancedSetting.Size = New Size(341, 167)
        Detector_lblOffset.Location = New Point(15, 91)
        Detector_ssOffset.Location = New Point(91, 91)

    End Sub
#End Region

#Region "Guided"
    ''' <summary>
    ''' Configures the shared panel for the Guided filter. It has a wider size range plus strength
    ''' and thinning sliders, and the advanced settings group is hidden.
    ''' </summary>
    Private Sub OpenGuidedPanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        grpDetector.TitleText = GetText("Guided")
        grpDetector.Tag = "Guided"

        Guided_ssFilterSize.SmallChange = 1
        Guided_ssFilterSize.LargeChange = 2
        Detector_ssGain.SmallChange = 0.1
        Detector_ssThinningNum.LargeChange = 1
        Detector_ssThinningNum.MaxValue = 2
        ' Steps 0 to 14 give kernels from 3 X 3 to 31 X 31 through GuidedFilterSizeText.
        Guided_ssFilterSize.MaxValue = 14
        Guided_ssFilterSize.MinValue = 0


        Guided_vsCount.DataIdent = nowFilterNo.ToString("00") & "_Guided_count"
        Guided_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_Guided_filterSize"
        Guided_ssFilterStrength.DataIdent = nowFilterNo.ToString("00") & "_Guided_filterStrength"

        Detector_ssThinningNum.DataIdent = nowFilterNo.ToString("00") & "_Guided_thinningNum"

        Detector_ssGain.DataIdent = nowFilterNo.ToString("00") & "_Guided_gain"
        Detector_ssOffset.DataIdent = nowFilterNo.ToString("00") & "_Guided_offset"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Guided_image"

        'コントロールの表示、非表示
        Detector_lblFilterType.Visible = False
        Detector_cmbFilterType.Visible = False
        Guided_lblCount.Visible = True
        Guided_vsCount.Visible = True
        Detector_grpDirectionSelect.Visible = False
        Detector_grpLevelAndSize.Visible = False
        Detector_grpAdvancedSetting.Visible = False
        Detector_grpSizeAndStrength.Visible = True
        Guided_ssFilterStrength.Visible = True

        Detector_ssThinningNum.Visible = True
        Detector_valThinningNum.Visible = False
        Detector_lblThinningNum.Visible = False
        Detector_valFiltKernelSize.Visible = False
        Detector_lblFiltKernelSize.Visible = False
        ' A height of 171 leaves room for the strength and thinning sliders below the size slider;
        ' the thinning slider is placed at y 222.
        Detector_grpSizeAndStrength.Size = New Size(Detector_grpSizeAndStrength.Size.Width, 171)

        'パス　
        Guided_lblCount.Location = New Point(21, 22)
        Guided_vsCount.Location = New Point(168, 15)

        Detector_grpSizeAndStrength.Location = New Point(6, 45)
        Detector_ssThinningNum.Location = New Point(Detector_ssThinningNum.Location.X, 222)

        'パネルOKボタン位置更新
        grpDetector.Controls.Add(btnPanelOK)



        '多言語対応
        grpDetector.TitleText = GetText("Guided")



        grpTarget.Visible = True
        grpDetector.Visible = True

        ' Guided always hides the attention label, whatever the image format.
        lblAttention.Visible = False
        grpDisplay.Visible = True


        Detector_ssThinningNum.Title = GetText("ThinningNum")
        Detector_ssThinningNum.MinValue = 0

        GuidedFilterSizeText()

    End Sub

    ''' <summary>
    ''' Finds the current filter's type by matching the text in column 1 of its listFilter row
    ''' against the translated names in FilterInfo column 1. The code in column 0 of the last
    ''' matching row wins. If no name matches, the type stays empty and the label is left unchanged.
    ''' </summary>
    Private Sub Guided_ssFilterSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Guided_ssFilterSize.ValueChanged

        Dim [type] As String = ""
        Dim sName As String = listFilter.Items(nowFilterNo).SubItems(1).Text
        For i As Integer = 0 To FilterInfo.GetLength(0) - 1
            If sName = GetText(FilterInfo(i, 1)) Then
                [type] = FilterInfo(i, 0)
            End If
        Next

        Select Case [type]
            Case "Log"
                LogFilterSizeText()

            Case "Guided"
                GuidedFilterSizeText()

        End Select

    End Sub

    ''' <summary>
    ''' Each kernel edge is 2 × step + 3, so a measurement of 2 shows "7 X 7".
    ''' </summary>
    Private Sub LogFilterSizeText()
        Dim sizeValue As Integer = Guided_ssFilterSize.Measurement
        Guided_lblFilterSizeValue.Text = String.Format("{0} X {1}", sizeValue * 2 + 3, sizeValue * 2 + 3)
    End Sub
    ''' <summary>
    ''' Uses the same formula as LogFilterSizeText; only the slider ranges set by each panel differ.
    ''' </summary>
    Private Sub GuidedFilterSizeText()
        Dim sizeValue As Integer = Guided_ssFilterSize.Measurement
        Guided_lblFilterSizeValue.Text = String.Format("{0} X {1}", sizeValue * 2 + 3, sizeValue * 2 + 3)
    End Sub


#End Region

#Region "出力画像選択"
    ''' <summary>
    ''' Stores the first output combo's selected index as imageOutNo1; a cleared selection is stored
    ''' as -1.
    ''' </summary>
    Private Sub cmbOutImage1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutImage1.SelectedIndexChanged
        set_UnitDataN("imageOutNo1", Me.cmbOutImage1.SelectedIndex)
    End Sub
    Private Sub cmbOutImage2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutImage2.SelectedIndexChanged
        set_UnitDataN("imageOutNo2", Me.cmbOutImage2.SelectedIndex)
    End Sub
    Private Sub cmbOutImage3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbOutImage3.SelectedIndexChanged
        set_UnitDataN("imageOutNo3", Me.cmbOutImage3.SelectedIndex)
    End Sub
    ''' <summary>
    ''' The checkbox only enables or disables its combo and writes no unit data itself.
    ''' </summary>
    Private Sub cbOutImage1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOutImage1.CheckStateChanged
        Me.cmbOutImage1.Enabled = cbOutImage1.Checked
    End Sub
    Private Sub cbOutImage2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOutImage2.CheckStateChanged
        Me.cmbOutImage2.Enabled = cbOutImage2.Checked
    End Sub
    Private Sub cbOutImage3_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOutImage3.CheckStateChanged
        Me.cmbOutImage3.Enabled = cbOutImage3.Checked
    End Sub
#End Region


End Class
