' Controls which settings panel is shown for the filter selected in listFilter, and returns to the
' list when the shared OK button is pressed. RefreshPanel maps the displayed filter name back to
' its key and then either records the selection or opens a panel. Each Open*Panel method binds
' controls to unit-data keys built from the two-digit filter number, moves btnPanelOK into its
' group and shows the groups. btnPanelOK_Click hides those groups again and restores the list.
' nowFilterNo must be set before a panel opens, because every key and the stored flag are derived
' from it.
Option Explicit On

Imports FilterAdvanced_Const
Imports ImageFilterModule
Imports FilterAdvanced_SubForm
Imports FilterAdvanced_Macro
Imports FZ.ImageProc.Filter
Imports FilterAdvanced_Lang_EN

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "フィルタリスト表示関数"

    ''' <summary>
    ''' Runs only when a filter is selected, refreshPanelFlg allows it and the first tab is active.
    ''' While the filter list is visible, it only stores the selection in flagSettingDisp. When the
    ''' list is hidden because a panel is showing, the halation and labeling cases rebuild that
    ''' panel for the new selection.
    ''' </summary>
    Private Sub RefreshPanel()

        If nowFilterNo < 0 Or refreshPanelFlg = False Or tcNormal.SelectedIndex <> 0 Then
            Exit Sub
        End If

        ' The name comes from the second column (SubItems(1)) of the selected row, so nowFilterNo
        ' serves both as the row index and as the filter number used in keys.
        Dim filterName As String

        '現在のリスト内のフィルタ名称を取得
        filterName = listFilter.Items(nowFilterNo).SubItems(1).Text

        '言語で取得したフィルタ名称からフィルタNoを取得する。
        Dim filterKind As String = ""

        ' The list shows translated names, so each entry of FilterInfo is run through GetText to
        ' find the key. The loop does not stop early, so if two entries match, the last one wins.
        ' If none match, filterKind stays empty, no Case applies, and nothing happens.
        For i As Integer = 0 To FilterInfo.GetLength(0) - 1

            ' Column 1 of FilterInfo holds the text identifier passed to GetText, and column 0
            ' holds the key matched in the Select Case below. The comparison therefore only
            ' succeeds when the list was filled with the same GetText results.
            If filterName = GetText(FilterInfo(i, 1)) Then
                filterKind = FilterInfo(i, 0) 'パラメータ名称(Key)取得

            End If

        Next

        ' Every case stores nowFilterNo + 1, so the stored value is one-based and 0 is left to
        ' mean no panel, which btnPanelOK_Click writes. For the fourth row (nowFilterNo 3) the
        ' value is 4. A key not listed here, such as an empty filterKind, changes nothing.
        Select Case filterKind
            Case "Halation" 'ハレーション補正
                If grpListFilter.Visible = True Then
                    set_UnitDataN("flagSettingDisp", nowFilterNo + 1)
                Else
                    OpenHalationPanel()
                End If

            Case "Labeling" 'ラベリング



                If grpListFilter.Visible = True Then
                    set_UnitDataN("flagSettingDisp", nowFilterNo + 1)
                Else
                    ' grpLabeling's visibility decides which labeling panel is reopened: the
                    ' condition panel if it is showing, otherwise the main labeling panel.
                    If grpLabeling.Visible = True Then
                        'ラベリング設定していた時
                        OpenLabelingCondPanel()

                    Else

                        OpenLabelingPanel()

                    End If
                End If

            Case Is = "Normal", "Normal2", "WeekSmooth", "StrongSmooth", "Dilate", "Erosion", "Median", _
                    "ExtractEdges", "ExtractHorizonEdges", "ExtractVerticalEdges", "EdgeEmphasis", "Prewitt", _
                    "Roberts", "Laplacian", "ColorExt", "CustomLine", "CustomRank", "Calc", _
                    "MultiImg", "ColorGray", "ColorExt", "ColorEven"
                set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

            Case Is = "Binary", "Shading", "Rank2", "Defect", "EvenEmpha", "LineDetector", "CircleDetector", "Log" 'バイナリ処理・シェーディング補正・ランク値フィルタ２ 他

                set_UnitDataN("flagSettingDisp", nowFilterNo + 1)
            Case Is = "Guided" 'ガイド付きフィルタ
                set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        End Select


    End Sub

    ''' <summary>
    ''' Builds the key from the two-digit filter number, so nowFilterNo 5 reads "imageFormat05".
    ''' Only the value 1 hides the label, and that is the same value that makes OpenHalationPanel
    ''' show the gray-only controls; any other number shows it. CInt raises an exception if the
    ''' stored value cannot be converted to an integer.
    ''' </summary>
    Private Sub DisplayWarnMessage()

        Dim imageFormat As Integer = CInt(get_UnitDataN("imageFormat" & nowFilterNo.ToString("00")))
        If imageFormat = 1 Then
            '注意メッセージ非表示
            lblAttention.Visible = False
        Else
            lblAttention.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Undoes what an Open*Panel method set up. The image mouse handlers are removed first, then
    ''' sizes and positions are restored and the groups are hidden. After that, flagSettingDisp is
    ''' reset to 0 and the list group comes back before the list is rebuilt. RemoveHandler for a
    ''' handler that is not attached does nothing, so this step does not fail if OK is handled
    ''' twice.
    ''' </summary>
    Private Sub btnPanelOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPanelOK.Click

        'フィルタリストへ戻る

        RemoveHandler imgMain.MouseUp, AddressOf pnlView_MouseUp
        RemoveHandler imgMain.MouseDown, AddressOf pnlView_MouseDown
        RemoveHandler imgMain.MouseMove, AddressOf pnlView_MouseMove

        'サイズ設定
        grpDisplay.Size = New Size(grpDisplay.Size.Width, GrpDisplayY1)
        '位置
        lblAttention.Location = New Point(LblDisplaySettingX, LblDisplaySettingY)

        '表示設定グループ非表示
        grpDisplay.Visible = False

        '注意メッセージ非表示
        lblAttention.Visible = False


        'フィルタ適用前グループ非表示
        grpImage.Visible = False

        'ラベリング設定グループ非表示
        grpLabelingSetting.Visible = False

        ' Points the main image at this filter's slot: a base number plus nowFilterNo times the
        ' stride SUBNO_COMMON. With nowFilterNo 2 it is SUBNO_ORIGINAL_FILTERIMAGE + 2 ×
        ' SUBNO_COMMON.
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + (nowFilterNo * SUBNO_COMMON)

        'サイズ設定
        grpTarget.Size = New Size(grpTarget.Size.Width, PanelTargetY1)

        'OKボタンの親パネル非表示
        btnPanelOK.Parent.Visible = False

        'グループ
        grpTarget.Visible = False

        'マクロ対策
        set_UnitDataN("flagSettingDisp", 0)

        ' The button's parent was hidden above. Every Open*Panel method here moves the button into
        ' its own group with Controls.Add, so that step hides whichever settings group was open.
        ' Here only the Y position is reset, to ButtonOKY1, and X is kept.
        btnPanelOK.Location = New Point(btnPanelOK.Location.X, ButtonOKY1)
        '表示設定戻し
        grpDispImage.Visible = True	'表示を表示にする
        ' Showing and enabling grpListFilter again makes RefreshPanel go back to only recording
        ' the selection instead of reopening a panel.
        grpListFilter.Visible = True
        grpListFilter.Enabled = True

        ' Repaints the image using the slot chosen above, before RefleshFilterList rebuilds the
        ' list.
        Me.imgMain.Refresh()


        'フィルタリスト更新
        RefleshFilterList()

    End Sub

#End Region

#Region "処理パネル制御関数"

    '通常フィルタ----------------------------------------------------------------------------------------------------------------
    Private Sub OpenNormalPanel()

        ' The flag is stored first, one-based as in RefreshPanel, so it names the filter whose
        ' panel is open.
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        ' grpNormal is shared by many filters, and the mask-size radio buttons and label are shown
        ' only for filters that have a mask size. Each open method therefore sets their visibility
        ' again.
        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        ' Keys start with the two-digit filter number, so nowFilterNo 7 binds the count to
        ' "07_Normal_count". Both radio buttons get the same key, so together they store a single
        ' mask-size value.
        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Normal_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_Normal_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_Normal_maskSize"

        ' The result-image check box is also shared, so it is rebound to this filter's key each
        ' time the panel opens.
        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Normal_normalImage"
        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        ' grpTarget, grpNormal and grpDisplay are shown together. btnPanelOK_Click later hides
        ' grpTarget, grpDisplay and the button's parent, which is grpNormal after the Add above.
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

    Private Sub OpenNormal2Panel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        ' Mask size does not apply to this filter, so the radio buttons are hidden and their
        ' DataIdent is not reassigned here.
        normal_rdoMask33.Visible = False
        normal_rdoMask55.Visible = False
        lblMaskSize.Visible = False

        ' Uses the same count and result-image controls as OpenNormalPanel, bound under the
        ' "Normal2" keys.
        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Normal2_count"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Normal2_normal2Image"

        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

    ''' <summary>
    ''' Same layout as OpenNormalPanel with mask size shown; only the key names differ, built from
    ''' "WeekSmooth".
    ''' </summary>
    Private Sub OpenWeekSmoothPanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_WeekSmooth_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_WeekSmooth_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_WeekSmooth_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_WeekSmooth_weeksmoothImage"
        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

    ''' <summary>
    ''' Same steps as OpenWeekSmoothPanel with keys built from "StrongSmooth"; the result-image key
    ''' ends in "_image" rather than a filter-specific name.
    ''' </summary>
    Private Sub OpenStrongSmoothPanel()
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_StrongSmooth_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_StrongSmooth_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_StrongSmooth_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_StrongSmooth_image"
        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

#Region "モルフォロジー変換"

    ''' <summary>
    ''' Dilate and Erosion use the grpNormal layout with mask size. Their count, mask-size and
    ''' result-image values are stored under their own key names, so each filter slot keeps separate
    ''' settings.
    ''' </summary>
    Private Sub OpenDilatePanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Dilate_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_Dilate_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_Dilate_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Dilate_dilateImage"
        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

    Private Sub OpenErosionPanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Erosion_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_Erosion_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_Erosion_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Erosion_erosionImage"
        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

#End Region

#Region "他"
    ''' <summary>
    ''' Median and the edge filters below reuse the mask-size layout of OpenNormalPanel, each with
    ''' its own key names.
    ''' </summary>
    Private Sub OpenMedianPanel()
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Median_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_Median_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_Median_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Median_medianImage"
        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

    Private Sub OpenExtractEdgesPanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_ExtractEdges_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_ExtractEdges_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_ExtractEdges_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_ExtractEdges_image"

        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub


    Private Sub OpenExtractHorizonEdgesPanel()
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_ExtractHorizonEdges_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_ExtractHorizonEdges_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_ExtractHorizonEdges_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_ExtractHorizonEdges_image"

        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

    Private Sub OpenExtractVerticalEdgesPanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_ExtractVerticalEdges_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_ExtractVerticalEdges_maskS"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_ExtractVerticalEdges_maskS"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_ExtractVerticalEdges_image"

        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用


    End Sub

    Private Sub OpenEdgeEmphasisPanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = True
        normal_rdoMask55.Visible = True
        lblMaskSize.Visible = True

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_EdgeEmphasis_count"

        normal_rdoMask33.DataIdent = nowFilterNo.ToString("00") + "_EdgeEmphasis_maskSize"
        normal_rdoMask55.DataIdent = nowFilterNo.ToString("00") + "_EdgeEmphasis_maskSize"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_EdgeEmphasis_image"
        '移動

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

#End Region

#Region "オペレーション"
    ''' <summary>
    ''' Prewitt, Roberts and Laplacian follow OpenNormal2Panel: there are no mask-size controls,
    ''' only a count key and a result-image key.
    ''' </summary>
    Private Sub OpenPrewittPanel()
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = False
        normal_rdoMask55.Visible = False
        lblMaskSize.Visible = False

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Prewitt_count"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Prewitt_prewittImage"

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub


    Private Sub OpenRobertsPanel()
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = False
        normal_rdoMask55.Visible = False
        lblMaskSize.Visible = False

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Roberts_count"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Roberts_robertsImage"

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub


    Private Sub OpenLaplacianPanel()
        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        normal_rdoMask33.Visible = False
        normal_rdoMask55.Visible = False
        lblMaskSize.Visible = False

        normal_valFilterCount.DataIdent = nowFilterNo.ToString("00") + "_Laplacian_count"

        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Laplacian_laplacianImage"

        Me.grpNormal.Controls.Add(btnPanelOK)

        'フィルタ名称
        grpNormal.TitleText = listFilter.Items(nowFilterNo).SubItems(1).Text

        'グループ
        grpTarget.Visible = True
        grpNormal.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub


#End Region


#Region " ハレーション補正 "

    ''' <summary>
    ''' Chooses the control set from the image format stored for this filter. With format 1, only
    ''' the gray label and the common slider appear, bound to the lowGray and uppGray keys.
    ''' Otherwise the common slider and the red, green and blue sliders get separate lower and upper
    ''' keys, and both radio buttons share the colorMode key.
    ''' </summary>
    Private Sub OpenHalationPanel()

        set_UnitDataN("flagSettingDisp", nowFilterNo + 1)

        Dim imageFormat As Integer = CInt(get_UnitDataN("imageFormat" & nowFilterNo.ToString("00")))

        If imageFormat = 1 Then

            Halation_lblRed.Visible = False
            Halation_lblGreen.Visible = False
            Halation_lblBlue.Visible = False
            Halation_lblGray.Visible = True
            Halation_rbCommon.Visible = False
            Halation_rbInd.Visible = False
            Halation_lsCommon.Visible = True
            Halation_lsRed.Visible = False
            Halation_lsGreen.Visible = False
            Halation_lsBlue.Visible = False
            ' The gray branch enables the common slider itself, because it does not run
            ' Halation_rbInd_CheckedChanged as the color branch does.
            Halation_lsCommon.Enabled = True

            Halation_lsCommon.DataIdentLow = nowFilterNo.ToString("00") + "_Halation_lowGray"
            Halation_lsCommon.DataIdentUpp = nowFilterNo.ToString("00") + "_Halation_uppGray"

        Else

            Halation_lblRed.Visible = True
            Halation_lblGreen.Visible = True
            Halation_lblBlue.Visible = True
            Halation_lblGray.Visible = False
            Halation_rbCommon.Visible = True
            Halation_rbInd.Visible = True
            Halation_lsCommon.Visible = True
            Halation_lsRed.Visible = True
            Halation_lsGreen.Visible = True
            Halation_lsBlue.Visible = True

            Halation_rbCommon.DataIdent = nowFilterNo.ToString("00") + "_Halation_colorMode"
            Halation_rbInd.DataIdent = nowFilterNo.ToString("00") + "_Halation_colorMode"

            Halation_lsCommon.DataIdentLow = nowFilterNo.ToString("00") + "_Halation_lowCommon"
            Halation_lsCommon.DataIdentUpp = nowFilterNo.ToString("00") + "_Halation_uppCommon"

            Halation_lsRed.DataIdentLow = nowFilterNo.ToString("00") + "_Halation_lowRed"
            Halation_lsRed.DataIdentUpp = nowFilterNo.ToString("00") + "_Halation_uppRed"

            Halation_lsGreen.DataIdentLow = nowFilterNo.ToString("00") + "_Halation_lowGreen"
            Halation_lsGreen.DataIdentUpp = nowFilterNo.ToString("00") + "_Halation_uppGreen"

            Halation_lsBlue.DataIdentLow = nowFilterNo.ToString("00") + "_Halation_lowBlue"
            Halation_lsBlue.DataIdentUpp = nowFilterNo.ToString("00") + "_Halation_uppBlue"

            ' Calls the radio-button handler directly after binding. Whatever it sets up for the
            ' loaded color mode is then applied as soon as the panel opens, not only after a radio
            ' button is clicked.
            Halation_rbInd_CheckedChanged(Halation_rbCommon, New EventArgs)

        End If

        ' Bound after both branches, so gray and color formats share one result-image key per
        ' filter.
        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_Halation_halationImage"

        '移動

        Me.grpHalation.Controls.Add(btnPanelOK)

        'グループ
        grpTarget.Visible = True
        ' Like the grpNormal panels, these groups are hidden by btnPanelOK_Click, since
        ' grpHalation becomes the button's parent through the Add above.
        grpHalation.Visible = True
        grpDisplay.Visible = True	'表示設定用

    End Sub

    ''' <summary>
    ''' One handler serves all four range sliders, and each threshold change repaints imgMain so the
    ''' displayed image is redrawn with the new values.
    ''' </summary>
    Private Sub Halation_lsCommon_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Halation_lsGreen.ValueChanged, Halation_lsRed.ValueChanged, Halation_lsCommon.ValueChanged, Halation_lsBlue.ValueChanged
        '閾値変更イベント
        imgMain.Refresh()

    End Sub

#End Region

#End Region

End Class
