' Builds and refreshes the settings panels of one filter step: multi-image calculation,
' binarization, color-to-gray, and the labeling panels (color extraction, binary labeling and
' labeling conditions). Each Open method writes "flagSettingDisp". It then points the controls'
' DataIdent at keys prefixed with the two-digit current filter number, moves the shared btnPanelOK
' into its own group box, and switches which group boxes are visible. The Reflesh methods read the
' stored kind or mode through get_UnitDataN, rebuild the mode lists and set control visibility and
' enabled state; the SelectedIndexChanged handlers call them again. OpenLabelingPanel chooses the
' binary or color panel from the "imageFormat" value. Extract_btnCond moves on to the condition
' panel, and Labeling_btnExt returns to the panel that matches the image format.
Partial Public Class NormalForm : Inherits ProcItemForm.ProcItemForm


    '***********************************************************
    '　機能　：　多画像演算パネルをオープンする。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub OpenMultiImgPanel()
        Dim val As Integer
        Dim valUnitPos As Integer
        Dim flgMatch As Boolean
        Dim pos As Integer
        Dim i As Integer
        Dim unitItem As String

        '設定知らせるフラグ
        Me.set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        '設定画像
        cmbFilterImage2.Items.Clear()
        ' Item 0 is always the "None" entry. It is followed by one "number.name" entry per earlier
        ' filter, taken from the first two columns of listFilter. Only filters 0 to nowFilterNo -
        ' 1 are listed, so filter 0 offers just "None".
        cmbFilterImage2.Items.Add(GetText("NoneString"))
        If nowFilterNo > 0 Then
            For i = 0 To nowFilterNo - 1
                cmbFilterImage2.Items.Add(listFilter.Items(i).SubItems(0).Text & "." & listFilter.Items(i).SubItems(1).Text)
            Next
        End If
        ' Every key starts with the filter number padded to two digits, so nowFilterNo = 3 gives
        ' "03_MultiImg_targetKind2" and each filter keeps its own stored values.
        cmbTargetImage2.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_targetKind2"
        cbUnitImage2.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_targetUnit2"
        vsTargetUnit2.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_unitImage2"
        cmbFilterImage2.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_targetNo2"
        '画像選択
        ' The stored value is the 0-based number of an earlier filter, while item 0 is the "None"
        ' entry, so the index is shifted by one. With nowFilterNo = 3 there are 4 items, so a
        ' stored 2 selects index 3. A negative value, or a value of 3 or more, falls back to None.
        If Me.get_UnitDataN(cmbFilterImage2.DataIdent) >= 0 And Me.get_UnitDataN(cmbFilterImage2.DataIdent) < cmbFilterImage2.Items.Count - 1 Then
            cmbFilterImage2.SelectedIndex = Me.get_UnitDataN(cmbFilterImage2.DataIdent) + 1
        Else
            cmbFilterImage2.SelectedIndex = 0
        End If
        ' The handler is called directly with a new EventArgs so its logic runs even when the
        ' selection did not change; the unit-image loop below reads cbUnitImage2's items only
        ' after this call.
        cmbTargetImage2_SelectedIndexChanged(cmbTargetImage2, New System.EventArgs)

        '単位画像パラメータ読み込み
        valUnitPos = CInt(Me.get_UnitDataN(cbUnitImage2.DataIdent)) '抽出番号
        flgMatch = False : pos = 0
        ' Starts at index 1 because item 0 is the fallback used when nothing matches.
        For i = 1 To cbUnitImage2.Items.Count - 1
            '単位画像
            unitItem = CStr(cbUnitImage2.Items(i))
            ' An item may start with "*", which is skipped before the number is read.
            If unitItem.Substring(0, 1) <> "*" Then
                pos = 0
            Else
                pos = 1
            End If
            ' Reads the digits between the optional "*" and the first ".". For "*12.Name", pos = 1
            ' and IndexOf(".") = 3, so Substring(1, 2) gives "12". Every item from index 1 on must
            ' contain a number followed by "."; otherwise Substring or Integer.Parse throws.
            val = Integer.Parse(unitItem.Substring(pos, unitItem.IndexOf(".") - pos))
            If val = valUnitPos Then
                cbUnitImage2.SelectedIndex = i
                flgMatch = True
                Exit For
            End If
        Next
        ' No item carried the stored number, so the first entry is selected.
        If Not flgMatch Then
            cbUnitImage2.SelectedIndex = 0
        End If

        '多画像計算種別
        MultiImg_cbKind.Items.Clear()
        MultiImg_cbKind.Items.Add(GetText("calcKindM0"))
        MultiImg_cbKind.Items.Add(GetText("calcKindM1"))
        MultiImg_cbKind.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_kind"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_multiImgImage"
        '計算種類設定
        RefleshMultiImgPanel()

        ' Adding the shared OK button to this group takes it out of whichever group held it
        ' before; its Y position is then set for this panel.
        grpMultiImg.Controls.Add(btnPanelOK)
        btnPanelOK.Location = New Point(btnPanelOK.Location.X, ButtonOKY2)

        ' Only the height of the target group is changed for this panel; the width stays as it
        ' was.
        grpTarget.Size = New Size(grpTarget.Size.Width, PanelTargetY2)
        grpTarget.Visible = True
        grpMultiImg.Visible = True
        grpDisplay.Visible = True

    End Sub

    '***********************************************************
    '　機能　：　多画像演算種別変更
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub MultiImg_cbKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MultiImg_cbKind.SelectedIndexChanged
        ' Rebuilds the mode list whenever the calculation kind changes.
        RefleshMultiImgPanel()
    End Sub

    '***********************************************************
    '　機能　：　多画像演算パネルを更新する。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub RefleshMultiImgPanel()
        '計算種類の設定
        Select Case CInt(Me.get_UnitDataN(nowFilterNo.ToString("00") & "_MultiImg_kind"))
            Case 0  '加減乗除
                MultiImg_lblMode.Text = GetText("calcModeM")
                MultiImg_cbMode.Items.Clear()
                MultiImg_cbMode.Items.Add(GetText("calcMode0"))
                MultiImg_cbMode.Items.Add(GetText("calcMode1"))
                MultiImg_cbMode.Items.Add(GetText("calcMode2"))
                MultiImg_cbMode.Items.Add(GetText("calcMode3"))
                MultiImg_cbMode.Items.Add(GetText("calcMode4"))
                MultiImg_cbMode.Items.Add(GetText("calcMode5"))
                MultiImg_cbMode.Items.Add(GetText("calcMode6"))
                MultiImg_cbMode.Items.Add(GetText("calcMode7"))
                ' The mode combo is pointed at a different key for each kind, so the arithmetic
                ' and the logical selection are stored apart.
                MultiImg_cbMode.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_calcMode"

            Case 1  '論理合成
                MultiImg_lblMode.Text = GetText("bitMode")
                MultiImg_cbMode.Items.Clear()
                MultiImg_cbMode.Items.Add(GetText("bitMode1"))
                MultiImg_cbMode.Items.Add(GetText("bitMode2"))
                MultiImg_cbMode.Items.Add(GetText("bitMode3"))
                MultiImg_cbMode.Items.Add(GetText("bitMode4"))
                MultiImg_cbMode.Items.Add(GetText("bitMode5"))
                MultiImg_cbMode.Items.Add(GetText("bitMode6"))
                ' Separate key from the arithmetic mode, matching the split above.
                MultiImg_cbMode.DataIdent = nowFilterNo.ToString("00") & "_MultiImg_bitMode"
        End Select

    End Sub

    '***********************************************************
    '　機能　：　２値化パネルをオープンする。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub OpenBinaryPanel()
        '設定知らせるフラグ
        Me.set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        'ラベル表示の解除
        grpBinary.TitleText = GetText("Binary")
        ' The same grpBinary is reused by OpenLabelingBinaryPanel with the "Labeling" tag and
        ' labeling keys. The tag and keys set here mark it as the plain binarization panel.
        grpBinary.Tag = "Binary"

        Binary_binLevel.DataIdentLow = nowFilterNo.ToString("00") & "_Binary_lower"
        Binary_binLevel.DataIdentUpp = nowFilterNo.ToString("00") & "_Binary_upper"
        Binary_cbInvert.DataIdent = nowFilterNo.ToString("00") & "_Binary_invert"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Binary_binaryImage"

        grpBinary.Controls.Add(btnPanelOK)
        ' Hidden because the labeling panels show this button inside the same group.
        Extract_btnCond.Visible = False

        grpTarget.Visible = True
        grpBinary.Visible = True
        grpDisplay.Visible = True

    End Sub

    '***********************************************************
    '　機能　：　カラーGrayパネルをオープンする。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub OpenColorGrayPanel()
        '設定知らせるフラグ
        Me.set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        ' The item order matches Case 0 (RGB) and Case 1 (HSV) in RefleshColorGrayPanel.
        ColorGray_cbKind.Items.Clear()
        ColorGray_cbKind.Items.Add(GetText("ColorFilterKind0"))
        ColorGray_cbKind.Items.Add(GetText("ColorFilterKind1"))
        ColorGray_cbKind.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_kind"

        ' The RGB gains and the HSV settings are all bound here, whatever the kind;
        ' RefleshColorGrayPanel decides which of them are shown.
        ColorGray_ssRed.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_gain0"
        ColorGray_ssGreen.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_gain1"
        ColorGray_ssBlue.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_gain2"
        ColorGray_ssHstd.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_standardH"
        ColorGray_ssHRange.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_hueRange"
        ColorGray_lsV.DataIdentLow = nowFilterNo.ToString("00") & "_ColorGray_lowerS"
        ColorGray_lsV.DataIdentUpp = nowFilterNo.ToString("00") & "_ColorGray_upperS"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_colorGrayImage"
        ' Called after every DataIdent is assigned, so the mode combo gets its key for the stored
        ' kind.
        RefleshColorGrayPanel()

        grpColorGray.Controls.Add(btnPanelOK)

        grpTarget.Visible = True
        grpColorGray.Visible = True
        grpDisplay.Visible = True

    End Sub

    '***********************************************************
    '　機能　：　カラーGrayパネルを更新する。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub RefleshColorGrayPanel()

        ' Kind 0 lists nine RGB-based modes and shows only the three gain sliders. Kind 1 lists
        ' two HSV modes and shows the hue, range and value controls. Any other value leaves the
        ' panel unchanged.
        Select Case CInt(Me.get_UnitDataN(nowFilterNo.ToString("00") & "_ColorGray_kind"))
            Case 0
                ColorGray_lblMode.Text = GetText("ColorFilterRGB")
                ColorGray_cbMode.Items.Clear()
                ColorGray_cbMode.Items.Add(GetText("ColorFiltR"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltG"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltB"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltC"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltM"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltY"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltG1"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltG2"))
                ColorGray_cbMode.Items.Add(GetText("ColorFiltG3"))
                ' RGB and HSV modes are stored under different keys, so switching kind keeps each
                ' mode.
                ColorGray_cbMode.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_kindColor"

                ColorGray_ssRed.Visible = True
                ColorGray_ssGreen.Visible = True
                ColorGray_ssBlue.Visible = True
                ColorGray_ssHstd.Visible = False
                ColorGray_pic.Visible = False
                ColorGray_lblV.Visible = False
                ColorGray_ssHRange.Visible = False
                ColorGray_lsV.Visible = False
            Case 1
                ColorGray_lblMode.Text = GetText("ColorFilterHSV")
                ColorGray_cbMode.Items.Clear()
                ColorGray_cbMode.Items.Add(GetText("ColGrayFast"))
                ColorGray_cbMode.Items.Add(GetText("ColGrayFine"))
                ColorGray_cbMode.DataIdent = nowFilterNo.ToString("00") & "_ColorGray_kindColorGray"

                ColorGray_ssRed.Visible = False
                ColorGray_ssGreen.Visible = False
                ColorGray_ssBlue.Visible = False
                ColorGray_ssHstd.Visible = True
                ColorGray_pic.Visible = True
                ColorGray_lblV.Visible = True
                ColorGray_ssHRange.Visible = True
                ColorGray_lsV.Visible = True
        End Select

        ' Always follows with the enabled-state pass, so a kind change also updates which sliders
        ' can be edited.
        RefleshColorGrayPanel2()

    End Sub

    '***********************************************************
    '　機能　：　カラーGrayパネル(状態担当)を更新する。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub RefleshColorGrayPanel2()

        ' val1 is the stored kind; val2 is the stored mode for that kind.
        Dim val1, val2 As Integer

        val1 = CInt(Me.get_UnitDataN(nowFilterNo.ToString("00") & "_ColorGray_kind"))

        Select Case val1

            Case 0  'rgb
                val2 = CInt(Me.get_UnitDataN(nowFilterNo.ToString("00") & "_ColorGray_kindColor"))
                ' Mode 8 is the ninth and last RGB entry ("ColorFiltG3"); only that mode enables
                ' the gain sliders, and modes 0 to 7 disable them.
                If val2 = 8 Then
                    ColorGray_ssRed.Enabled = True
                    ColorGray_ssGreen.Enabled = True
                    ColorGray_ssBlue.Enabled = True
                Else
                    ColorGray_ssRed.Enabled = False
                    ColorGray_ssGreen.Enabled = False
                    ColorGray_ssBlue.Enabled = False
                End If
            Case 1  'HSV
                val2 = CInt(Me.get_UnitDataN(nowFilterNo.ToString("00") & "_ColorGray_kindColorGray"))
                ' HSV mode 0 disables the range and value controls; every other mode enables them.
                If val2 = 0 Then    'Fast
                    ColorGray_ssHRange.Enabled = False
                    ColorGray_lsV.Enabled = False
                Else
                    ColorGray_ssHRange.Enabled = True
                    ColorGray_lsV.Enabled = True
                End If

        End Select

    End Sub

    '***********************************************************
    '　機能　：　カラーGray種別変更時イベント
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub ColorGray_cbKind_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorGray_cbKind.SelectedIndexChanged
        ' A kind change rebuilds the whole panel, which also refreshes the enabled states.
        RefleshColorGrayPanel()
    End Sub

    '***********************************************************
    '　機能　：　カラーGrayモード変更時イベント
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub ColorGray_cbMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorGray_cbMode.SelectedIndexChanged
        ' A mode change only needs the enabled states, since the list itself stays the same.
        RefleshColorGrayPanel2()
    End Sub

    '***********************************************************
    '　機能　：　カラーGrayパレットツール変更時イベント
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub ColorGray_ssHstd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorGray_ssHstd.ValueChanged, ColorGray_ssHRange.ValueChanged, ColorGray_lsV.ValueChanged
        ' One handler serves the hue, hue-range and value controls; it only repaints the main
        ' image so the change is shown.
        imgMain.Refresh()
    End Sub

    '***********************************************************
    '　機能　：　2値化パネルをオープンする。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub OpenLabelingPanel()
        Dim imageKind As Integer
        ' This key puts the filter number at the end ("imageFormat03"), unlike the panel keys,
        ' which put it first. Format 1 opens the binary labeling panel; any other value opens the
        ' color panel.
        imageKind = Me.get_UnitDataN("imageFormat" & nowFilterNo.ToString("00"))
        ' The auto checkbox is reset only on a fresh open, not when the panel is being refreshed.
        If refreshPanelFlg = False Then
            Extract_cbAuto.Checked = False
        End If
        If imageKind = 1 Then
            OpenLabelingBinaryPanel()
        Else
            OpenLabelingColorPanel()
        End If
    End Sub
    '***********************************************************
    '　機能　：　着色抽出パネルをオープンする。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub OpenLabelingColorPanel()

        '設定知らせるフラグ
        Me.set_UnitDataN("flagSettingDisp", nowFilterNo + 1)
        grpExtract.Tag = "Labeling"
        grpExtract.TitleText = GetText("Labeling")

        ' On a fresh open the removal mode starts at index 0; during a refresh the current choice
        ' stays.
        If refreshPanelFlg = False Then
            '除去モードのデフォルトは最外郭
            Extract_cbRegion.SelectedIndex = 0
        End If

        '地の色の設定(追加時はリセット)
        Extract_ceColor.ClearProtPoint()

        Extract_cbMulti.DataIdent = nowFilterNo.ToString("00") & "_Labeling_multiSelect"
        Extract_cbInvert.DataIdent = nowFilterNo.ToString("00") & "_Labeling_invert"
        Extract_cbImageKind.DataIdent = nowFilterNo.ToString("00") & "_Labeling_imageKind"
        RefleshColorExtPanel()

        '条件番号の追加
        Me.set_UnitDataN("settingNo", 0)

        ' Both shared buttons move into the extract group; Extract_btnCond_Click later hides
        ' whichever group is its parent.
        grpExtract.Controls.Add(btnPanelOK)
        grpExtract.Controls.Add(Extract_btnCond)
        btnPanelOK.Location = New Point(btnPanelOK.Location.X, ButtonOKY3)
        Extract_btnCond.Visible = True

        ' Without multi-select the removal mode is forced back to index 0 and locked, even if a
        ' refresh kept another value above.
        If Extract_cbMulti.Checked = True Then
            'チェックonの時、除去モード設定できる
            Extract_cbRegion.Enabled = True
        Else
            'チェックoffの時、最外郭のみ設定できる
            Extract_cbRegion.SelectedIndex = 0
            Extract_cbRegion.Enabled = False
        End If

        ' Fill and output choices are hidden in this panel; OpenLabelingCondPanel shows its own
        ' output combo for non-binary images.
        Extract_lblFill.Visible = False
        Extract_cbFill.Visible = False

        Extract_lblOutput.Visible = False
        Extract_cbOutput.Visible = False

        grpTarget.Visible = True
        grpExtract.Visible = True
        grpLabeling.Visible = False
        grpBinary.Visible = False
        grpLabelingSetting.Visible = False
        ' Each filter gets its own subNo block, spaced SUBNO_COMMON apart, starting from
        ' SUBNO_ORIGINAL_FILTERIMAGE.
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
        grpImage.Visible = True
        ' The image-kind controls are moved into grpImage at fixed positions, so they appear there
        ' instead of in the extract group.
        grpImage.Location = New Point(PanelDisplaySettingX, PanelDisplaySettingY)
        grpImage.Controls.Add(Extract_cbImageKind)
        grpImage.Controls.Add(Extract_ImageKind)
        Extract_ImageKind.Location = New Point(10, 25)
        Extract_cbImageKind.Location = New Point(10, 45)
        Extract_ImageKind.Visible = True
        Extract_cbImageKind.Visible = True
        ' The color labeling panel uses grpImage in place of grpDisplay; the binary panel does the
        ' reverse.
        grpDisplay.Visible = False


        imgMain.Refresh()
    End Sub

    '***********************************************************
    '　機能　：　２値ラベリングパネルをオープンする。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub OpenLabelingBinaryPanel()

        '設定知らせるフラグ
        Me.set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        'ラベル表示の解除
        grpBinary.TitleText = GetText("Labeling")
        grpBinary.Tag = "Labeling"

        ' The same slider and checkbox as the binarization panel are rebound to labeling keys, so
        ' binarization values and labeling thresholds are stored apart.
        Binary_binLevel.DataIdentLow = nowFilterNo.ToString("00") & "_Labeling_lowerLevel"
        Binary_binLevel.DataIdentUpp = nowFilterNo.ToString("00") & "_Labeling_upperLevel"
        Binary_cbInvert.DataIdent = nowFilterNo.ToString("00") & "_Labeling_invert"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Labeling_labelingImage"

        grpBinary.Controls.Add(btnPanelOK)
        ' Adds the condition button that leads to OpenLabelingCondPanel; OpenBinaryPanel hides it
        ' again.
        grpBinary.Controls.Add(Extract_btnCond)
        btnPanelOK.Location = New Point(btnPanelOK.Location.X, ButtonOKY3)
        Extract_btnCond.Visible = True

        grpTarget.Visible = True
        grpBinary.Visible = True
        grpLabeling.Visible = False
        grpExtract.Visible = False
        grpLabelingSetting.Visible = False
        ' Same subNo as the color labeling panel for this filter.
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
        grpDisplay.Visible = True
        ' Opposite of the color panel: grpDisplay shown, grpImage hidden.
        grpImage.Visible = False
        imgMain.Refresh()

    End Sub

    '***********************************************************
    '　機能　：　ラベリングパネルをオープンする。
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub OpenLabelingCondPanel()
        '設定知らせるフラグ
        Me.set_UnitDataN("flagSettingDisp", 0)

        ' The six measurement results are cleared before measuring starts;
        ' Labeling_btnMeasure_Click later reads these same keys into its labels.
        Me.set_UnitDataN("Labeling_Max0", 0)
        Me.set_UnitDataN("Labeling_Max1", 0)
        Me.set_UnitDataN("Labeling_Max2", 0)
        Me.set_UnitDataN("Labeling_Min0", 0)
        Me.set_UnitDataN("Labeling_Min1", 0)
        Me.set_UnitDataN("Labeling_Min2", 0)

        ' The suffixes 0 to 2 bind the three extraction conditions, and their ranges, tests and
        ' display flags, to separate keys.
        Labeling_cbCond.DataIdent = nowFilterNo.ToString("00") & "_Labeling_extOperant"
        Labeling_cbExt1.DataIdent = nowFilterNo.ToString("00") & "_Labeling_extKind0"
        Labeling_cbExt2.DataIdent = nowFilterNo.ToString("00") & "_Labeling_extKind1"
        Labeling_cbExt3.DataIdent = nowFilterNo.ToString("00") & "_Labeling_extKind2"
        Labeling_cbOutput.DataIdent = nowFilterNo.ToString("00") & "_Labeling_outputImage"
        Labeling_cbSort.DataIdent = nowFilterNo.ToString("00") & "_Labeling_sortMode"
        Labeling_cbFill.DataIdent = nowFilterNo.ToString("00") & "_Labeling_holePlug"
        Labeling_cbTrim.DataIdent = nowFilterNo.ToString("00") & "_Labeling_cutOut"
        Labeling_vsLabelNo.DataIdent = nowFilterNo.ToString("00") & "_Labeling_labelNo"
        Labeling_cbSelect.DataIdent = nowFilterNo.ToString("00") & "_Labeling_labelSelect"

        Labeling_lbxExtV1.DataIdentLow = nowFilterNo.ToString("00") & "_Labeling_extMin0"
        Labeling_lbxExtV1.DataIdentUpp = nowFilterNo.ToString("00") & "_Labeling_extMax0"
        Labeling_lbxExtV2.DataIdentLow = nowFilterNo.ToString("00") & "_Labeling_extMin1"
        Labeling_lbxExtV2.DataIdentUpp = nowFilterNo.ToString("00") & "_Labeling_extMax1"
        Labeling_lbxExtV3.DataIdentLow = nowFilterNo.ToString("00") & "_Labeling_extMin2"
        Labeling_lbxExtV3.DataIdentUpp = nowFilterNo.ToString("00") & "_Labeling_extMax2"
        Labeling_cbExtValue1.DataIdent = nowFilterNo.ToString("00") & "_Labeling_extKindTest0"
        Labeling_cbExtValue2.DataIdent = nowFilterNo.ToString("00") & "_Labeling_extKindTest1"
        Labeling_cbExtValue3.DataIdent = nowFilterNo.ToString("00") & "_Labeling_extKindTest2"
        chkDispFlag1.DataIdent = nowFilterNo.ToString("00") & "_Labeling_dispFlagTest0"
        chkDispFlag2.DataIdent = nowFilterNo.ToString("00") & "_Labeling_dispFlagTest1"
        chkDispFlag3.DataIdent = nowFilterNo.ToString("00") & "_Labeling_dispFlagTest2"

        ' Both radio buttons share one key, so they hold a single neighborhood setting.
        Labeling_rdoNeighborhoodMode4.DataIdent = nowFilterNo.ToString("00") & "_Labeling_neighborhoodMode"
        Labeling_rdoNeighborhoodMode8.DataIdent = nowFilterNo.ToString("00") & "_Labeling_neighborhoodMode"

        'FILL COLORを表示又隠す
        Dim imageKind As Integer
        ' For binary images (format 1) the output choice is hidden and the back button is titled
        ' "Binary"; otherwise it is titled "LabelColor". Labeling_btnExt_Click uses the same test
        ' to pick which panel to return to.
        imageKind = Me.get_UnitDataN("imageFormat" & nowFilterNo.ToString("00"))
        If imageKind = 1 Then
            Labeling_cbOutput.Visible = False
            Labeling_lblOutput.Visible = False
            Labeling_btnExt.Text = GetText("Binary")
        Else
            Labeling_cbOutput.Visible = True
            Labeling_lblOutput.Visible = True
            Labeling_btnExt.Text = GetText("LabelColor")
        End If
        ' Key for the maximum number of labels.
        Labeling_MaxLabelNum.DataIdent = nowFilterNo.ToString("00") & "_Labeling_maxLabelNum"

        ' The initial enabled state follows the select checkbox, in the same way as
        ' Labeling_cbSelect_CheckStateChanged.
        Labeling_cbSort.Enabled = Labeling_cbSelect.Checked
        Labeling_vsLabelNo.Enabled = Labeling_cbSelect.Checked

        grpLabeling.Controls.Add(btnPanelOK)
        btnPanelOK.Location = New Point(btnPanelOK.Location.X, ButtonOKY3)

        grpTarget.Visible = True
        grpLabeling.Visible = True
        grpBinary.Visible = False
        grpExtract.Visible = False
        grpLabelingSetting.Visible = False
        ' LABELING_DISPFIG_SUBNO is added on top of the filter's block, so this panel's image
        ' differs from the extract panels' image.
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON + LABELING_DISPFIG_SUBNO
        grpImage.Visible = False
        grpDisplay.Visible = False


        'ラベリング時には計測開始
        Me.set_UnitDataN("measure", nowFilterNo)
        imgMain.Refresh()

    End Sub

    '***********************************************************
    '　機能　：　計測ボタンハンドラ
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub Labeling_btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labeling_btnMeasure.Click

        '計測を開始する
        Me.set_UnitDataN("Measure", nowFilterNo)

        '計測結果をラベルの文字列に書く
        Labeling_lblMaxNum1.Text = Me.get_UnitDataN("Labeling_Max0").ToString("0.0000")
        Labeling_lblMaxNum2.Text = Me.get_UnitDataN("Labeling_Max1").ToString("0.0000")
        Labeling_lblMaxNum3.Text = Me.get_UnitDataN("Labeling_Max2").ToString("0.0000")

        Labeling_lblMinNum1.Text = Me.get_UnitDataN("Labeling_Min0").ToString("0.0000")
        Labeling_lblMinNum2.Text = Me.get_UnitDataN("Labeling_Min1").ToString("0.0000")
        Labeling_lblMinNum3.Text = Me.get_UnitDataN("Labeling_Min2").ToString("0.0000")

        imgMain.Refresh()
    End Sub

    '***********************************************************
    '　機能　：　条件ボタンハンドラ
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub Extract_btnCond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_btnCond.Click
        '設定知らせるフラグ
        Me.set_UnitDataN("flagSettingDisp", 0)

        ' Hides whichever group currently holds the button (grpExtract or grpBinary), because the
        ' last Open method moved it there.
        Extract_btnCond.Parent.Visible = False
        OpenLabelingCondPanel()
    End Sub

    '***********************************************************
    '　機能　：　抽出ボタンハンドラ
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub Labeling_btnExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labeling_btnExt.Click
        'ラベリングパネルへ
        Dim imageKind As Integer
        ' Same format test as OpenLabelingPanel. Format 1 returns to the binary panel; anything
        ' else returns to the color panel.
        imageKind = Me.get_UnitDataN("imageFormat" & nowFilterNo.ToString("00"))
        If imageKind = 1 Then
            OpenLabelingBinaryPanel()
        Else
            OpenLabelingColorPanel()
        End If
        ' The opened panel hides these groups itself; subNo is set again without the
        ' display-figure offset used by the condition panel.
        grpLabeling.Visible = False
        grpLabelingSetting.Visible = False
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
    End Sub

    '***********************************************************
    '　機能　：　選択チェックイベント.有効時にソートモードの変更許可
    '   引数　： 
    '   戻値　： 
    '***********************************************************
    Private Sub Labeling_cbSelect_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labeling_cbSelect.CheckStateChanged

        ' Sort mode and label number can be edited only while selection is checked.
        Labeling_cbSort.Enabled = Labeling_cbSelect.Checked
        Labeling_vsLabelNo.Enabled = Labeling_cbSelect.Checked

    End Sub

End Class
