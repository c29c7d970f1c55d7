' Drives the settings panels for several per-filter image operations: shading removal, rank-2
' removal, custom linear and rank filters, and pixel arithmetic. Each Open…Panel routine sets
' UnitDataN("flagSettingDisp") to the current filter number plus one and rebinds shared controls
' through DataIdent to keys prefixed with the two-digit filter number. It then adjusts labels,
' lists, ranges and visibility, moves btnPanelOK into its group and shows the target and display
' groups. The shading group serves both shading and rank-2, and the custom group serves linear and
' rank, with grpCustom.Tag telling the coefficient button which key family to use. The change
' handlers keep enabled states in step with the current selections.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


#Region "変数"

#End Region

#Region "コントロール"
#End Region

#Region "対象範囲エリアのイベント"

    ''' <summary>
    ''' 処理対象範囲の角度タイプラジオボタン(各々、共通、個別)変更時
    ''' </summary>
    Private Sub Halation_rbInd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Halation_rbCommon.CheckedChanged, Halation_rbInd.CheckedChanged

        ' The image format is stored per filter, e.g. key "imageFormat03" for filter 3. When it is
        ' 1, this handler changes nothing, so the lists keep whatever enabled state they already
        ' had.
        Dim imageFormat As Integer = UnitDataN("imageFormat" & nowFilterNo.ToString("00"))
        If imageFormat <> 1 Then
            ' Common mode enables only the shared list and disables the three per-channel lists;
            ' individual mode does the reverse, so exactly one set is editable.
            If Halation_rbCommon.Checked Then
                Halation_lsCommon.Enabled = True
                Halation_lsRed.Enabled = False
                Halation_lsGreen.Enabled = False
                Halation_lsBlue.Enabled = False
            Else
                Halation_lsCommon.Enabled = False
                Halation_lsRed.Enabled = True
                Halation_lsGreen.Enabled = True
                Halation_lsBlue.Enabled = True
            End If
        End If
    End Sub
#End Region

#Region "濃淡ムラ除去エリアのイベント"


#Region "設定パネルオープン"
    ''' <summary>
    ''' 濃淡ムラ除去パネルオープン
    ''' </summary>
    Private Sub OpenShadingPanel()

        ' The stored flag is the filter number plus one, so filter 0 is recorded as 1.
        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        ' Read from storage before any control is rebound. A nonzero value means removal is on,
        ' and it decides below whether direction and size are editable.
        Dim removeEnabled As Integer = UnitDataN(nowFilterNo.ToString("00") & "_Shading_unevenRemove")

        '設定値呼び出し用項目名作成
        Shading_cbFilter.Items.Clear()
        ' Index order here is all, horizontal, vertical. The rank-2 panel lists vertical before
        ' horizontal, so the same stored index means a different direction in each panel.
        Shading_cbFilter.Items.Add(GetText("DirectNormal"))             '全方向
        Shading_cbFilter.Items.Add(GetText("DirectHorizontal"))         '水平方向
        Shading_cbFilter.Items.Add(GetText("DirectVertical"))           '垂直方向

        ' The size limit is reset on every opening because the rank-2 panel shares this control
        ' with a limit of 63.
        Shading_ssFilterSize.MaxValue = 255

        ' The controls are shared with the rank-2 panel, so every opening rebinds them to this
        ' filter's keys, e.g. filter 5 gives "05_Shading_gain".
        Shading_cbRemove.DataIdent = nowFilterNo.ToString("00") & "_Shading_unevenRemove"
        Shading_cbFilter.DataIdent = nowFilterNo.ToString("00") & "_Shading_direction"
        Shading_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_Shading_filterSize"
        Shading_ssGain.DataIdent = nowFilterNo.ToString("00") & "_Shading_gain"
        Shading_ssOffset.DataIdent = nowFilterNo.ToString("00") & "_Shading_offset"

        ' The stored size is shown as is; only the ValueChanged handler forces it to an odd
        ' number.
        Dim FilterSize As Double = UnitDataN(nowFilterNo.ToString("00") & "_Shading_filterSize")
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Shading_shadingImage"

        '設定値呼び出し
        Shading_ssFilterSize.Measurement = FilterSize

        ' A stored size of 7 displays as "7 X 7".
        Shading_lblSize.Text = FilterSize.ToString & " X " & FilterSize.ToString

        ' Shows the removal checkbox and hides the method and brightness controls that only the
        ' rank-2 panel uses.
        Shading_cbRemove.Visible = True
        Shading_ssGain.Visible = True
        Shading_ssOffset.Visible = True
        Shading_lblMethod.Visible = False
        Shading_cbMethod.Visible = False
        Shading_lblBright.Visible = False
        Shading_cbBright.Visible = False

        ' The enabled state comes from the stored removal flag; Shading_cbRemove_CheckStateChanged
        ' keeps it in step after the panel is open.
        If removeEnabled = 0 Then
            Shading_lblDirection.Enabled = False
            Shading_cbFilter.Enabled = False
            Shading_ssFilterSize.Enabled = False
        Else
            Shading_lblDirection.Enabled = True
            Shading_cbFilter.Enabled = True
            Shading_ssFilterSize.Enabled = True
        End If
        ' Adding the OK button to this group's Controls moves it away from whichever group held it
        ' before.
        grpShading.Controls.Add(btnPanelOK)
        grpShading.TitleText = GetText("Shading")
        grpTarget.Visible = True
        grpShading.Visible = True
        grpDisplay.Visible = True

    End Sub
#End Region

#Region "2位以下除去パネルオープン"
    ''' <summary>
    ''' 設定パネルオープン
    ''' </summary>
    Private Sub OpenRank2Panel()

        ' Same flag as the other panels: filter number plus one.
        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        ' Despite its name, removeEnabled holds the stored correction method index here; 0 enables
        ' gain and offset below.
        Dim removeEnabled As Integer = UnitDataN(nowFilterNo.ToString("00") & "_Rank2_correctMethod")

        '設定値呼び出し用項目名作成
        Shading_cbMethod.Items.Clear()
        ' Index 0 is thick-stripe removal and index 1 is pinstripe removal;
        ' Shading_cbMethod_SelectedIndexChanged branches on index 0.
        Shading_cbMethod.Items.Add(GetText("ThickStripeOff"))                   '太すじ除去→低輝度除去
        Shading_cbMethod.Items.Add(GetText("PinstripeOff"))                     '細すじ除去→高輝度除去

        ' Five directions, with vertical at index 1 and horizontal at index 2, the reverse of the
        ' shading panel.
        Shading_cbFilter.Items.Clear()
        Shading_cbFilter.Items.Add(GetText("DirectNormal"))                     '全方向
        Shading_cbFilter.Items.Add(GetText("DirectVertical"))                   '垂直方向
        Shading_cbFilter.Items.Add(GetText("DirectHorizontal"))                 '水平方向
        Shading_cbFilter.Items.Add(GetText("DirectUpperRight"))                 '右上がり方向
        Shading_cbFilter.Items.Add(GetText("DirectLowerRight"))                 '右下がり方向

        Shading_cbBright.Items.Clear()
        Shading_cbBright.Items.Add(GetText("LightAndDarkness"))           '高輝度・低輝度色
        Shading_cbBright.Items.Add(GetText("Light"))                      '高輝度色
        Shading_cbBright.Items.Add(GetText("Darkness"))                   '低輝度色

        ' A lower size limit than the shading panel's 255.
        Shading_ssFilterSize.MaxValue = 63

        ' Rebinds the shared controls to "NN_Rank2_…" keys. The brightness and method lists are
        ' bound only in this panel.
        Shading_cbMethod.DataIdent = nowFilterNo.ToString("00") & "_Rank2_correctMethod"
        Shading_cbFilter.DataIdent = nowFilterNo.ToString("00") & "_Rank2_direction"
        Shading_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_Rank2_filterSize"
        Shading_cbBright.DataIdent = nowFilterNo.ToString("00") & "_Rank2_defectBright"
        Shading_ssGain.DataIdent = nowFilterNo.ToString("00") & "_Rank2_gain"
        Shading_ssOffset.DataIdent = nowFilterNo.ToString("00") & "_Rank2_offset"

        Dim FilterSize As Double = UnitDataN(nowFilterNo.ToString("00") & "_Rank2_filterSize")
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Rank2_rank2Image"

        '設定値呼び出し
        Shading_ssFilterSize.Measurement = FilterSize

        Shading_lblSize.Text = FilterSize.ToString & " X " & FilterSize.ToString

        ' Rank-2 has no removal checkbox, so it is hidden and the method and brightness controls
        ' are shown instead.
        Shading_cbRemove.Visible = False
        Shading_lblMethod.Visible = True
        Shading_cbMethod.Visible = True
        Shading_lblBright.Visible = True
        Shading_cbBright.Visible = True

        ' Direction and size are always editable here, which undoes any disabling left over from
        ' the shading panel.
        Shading_lblDirection.Enabled = True
        Shading_cbFilter.Enabled = True
        Shading_ssFilterSize.Enabled = True

        ' Mirrors Shading_cbMethod_SelectedIndexChanged so the initial state matches the stored
        ' method before any selection change.
        If removeEnabled = 0 Then
            Shading_lblBright.Text = GetText("DefectBrightness")
            Shading_ssGain.Enabled = True
            Shading_ssOffset.Enabled = True
        Else
            Shading_lblBright.Text = GetText("StripeBrightness")
            Shading_ssGain.Enabled = False
            Shading_ssOffset.Enabled = False
        End If
        ' Moves the shared OK button into this group, as the shading panel does, and titles the
        ' group for rank-2.
        grpShading.Controls.Add(btnPanelOK)
        grpShading.TitleText = GetText("Rank2")
        grpTarget.Visible = True
        grpShading.Visible = True
        grpDisplay.Visible = True

    End Sub
#End Region

#Region "濃淡ムラ除去設定オープン時パネル位置調整イベント"

    ''' <summary>
    ''' 濃淡ムラ除去設定オープン時パネル位置調整イベント
    ''' </summary>
    Private Sub Shading_cbRemove_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shading_cbRemove.CheckStateChanged
        ' Only direction and size follow the checkbox; gain and offset stay editable either way.
        If Not Shading_cbRemove.Checked Then
            Shading_lblDirection.Enabled = False
            Shading_cbFilter.Enabled = False
            Shading_ssFilterSize.Enabled = False
        Else
            Shading_lblDirection.Enabled = True
            Shading_cbFilter.Enabled = True
            Shading_ssFilterSize.Enabled = True
        End If
    End Sub

#End Region

#Region "除去タイプセレクトインデックス変更イベント"
    ''' <summary>
    ''' 除去タイプセレクトインデックス変更イベント
    ''' </summary>
    Private Sub Shading_cbMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shading_cbMethod.SelectedIndexChanged

        ' Nothing selected (index -1) falls to the Else branch, so the stripe label shows and gain
        ' and offset are disabled.
        If Shading_cbMethod.SelectedIndex = 0 Then
            Shading_lblBright.Text = GetText("DefectBrightness")
            Shading_ssGain.Enabled = True
            Shading_ssOffset.Enabled = True
        Else
            Shading_lblBright.Text = GetText("StripeBrightness")
            Shading_ssGain.Enabled = False
            Shading_ssOffset.Enabled = False
        End If
    End Sub
#End Region

#Region "フィルタサイズ変更時の値調整・ラベル値更新処理"

    ''' <summary>
    ''' フィルタサイズ変更時の値調整・ラベル値更新処理
    ''' </summary>
    Private Sub Shading_ssFilterSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shading_ssFilterSize.ValueChanged
        ' CInt rounds to the nearest integer, with halves going to the even one, so 6.5 becomes 6.
        Dim size As Integer
        size = CInt(Shading_ssFilterSize.Measurement)
        ' Even sizes are lowered by one to keep the filter odd, e.g. 8 becomes 7 and 7 stays 7. An
        ' input of 0 gives -1.
        If size Mod 2 = 0 Then
            size -= 1
        End If
        ' The corrected size goes straight to storage under whichever key the control is currently
        ' bound to (shading or rank-2). The control itself keeps the uncorrected number.
        UnitDataN(Shading_ssFilterSize.DataIdent) = size
        Shading_lblSize.Text = size.ToString & " X " & size.ToString
    End Sub

#End Region

#End Region

#Region "カスタムフィルタエリアのイベント"

#Region "パネルオープン関数"

    ''' <summary>
    ''' カスタム線形フィルタパネルオープン
    ''' </summary>
    Private Sub OpenCustomLinearPanel()

        ' Same flag as the other panels: filter number plus one.
        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        ' Cusom_btnCoef_Click reads this tag to choose the CustomLine or CustomRank coefficient
        ' keys.
        grpCustom.Tag = "CustomLine"
        Custom_lblMinus.Text = GetText("MinusKind")
        Custom_cbMinus.Items.Clear()
        Custom_cbMinus.Items.Add(GetText("MinusKind0"))
        Custom_cbMinus.Items.Add(GetText("MinusKind1"))

        ' Rebinds the shared custom controls to this filter's "NN_CustomLine_…" keys.
        Custom_vsCount.DataIdent = nowFilterNo.ToString("00") & "_CustomLine_count"
        Custom_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_CustomLine_maskSize"
        Custom_vsDiv.DataIdent = nowFilterNo.ToString("00") & "_CustomLine_div"
        Custom_ssOffset.DataIdent = nowFilterNo.ToString("00") & "_CustomLine_offset"
        Custom_cbMinus.DataIdent = nowFilterNo.ToString("00") & "_CustomLine_kind"
        ' The coefficient button is bound to the first coefficient key only; the full set is
        ' handled in Cusom_btnCoef_Click.
        Cusom_btnCoef.DataIdent = nowFilterNo.ToString("00") & "_CustomLine_coef000"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_CustomLine_customLineImage"

        ' Division and offset apply only to the linear filter; the rank panel hides them.
        Custom_lblDiv.Visible = True
        Custom_vsDiv.Visible = True
        Custom_ssOffset.Visible = True

        Dim FilterSize As Double
        ' The kind and coefficient rows sit lower to make room for the division and offset
        ' controls; the rank panel moves them up to 140 and 190.
        Custom_lblMinus.Location = New Point(Custom_lblMinus.Location.X, 250)
        Custom_cbMinus.Location = New Point(Custom_cbMinus.Location.X, 250)
        Custom_lblCoef.Location = New Point(Custom_lblCoef.Location.X, 300)
        Cusom_btnCoef.Location = New Point(Cusom_btnCoef.Location.X, 300)

        ' A mask setting m gives a width of 2m+3: 0 gives 3, 1 gives 5 and 2 gives 7, so the label
        ' reads e.g. "7 X 7".
        FilterSize = Custom_ssFilterSize.Measurement * 2 + 3
        Custom_lblSize.Text = FilterSize.ToString & " X " & FilterSize.ToString

        grpCustom.Controls.Add(btnPanelOK)
        grpCustom.TitleText = GetText("CustomLine")
        grpTarget.Visible = True
        grpCustom.Visible = True
        grpDisplay.Visible = True

    End Sub

    ''' <summary>
    ''' カスタムランクフィルタパネルオープン
    ''' </summary>
    Private Sub OpenCustomRankPanel()

        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        ' Tags the shared group as rank so the coefficient button uses the CustomRank keys.
        grpCustom.Tag = "CustomRank"
        Custom_lblMinus.Text = GetText("RankKind")
        Custom_cbMinus.Items.Clear()
        Custom_cbMinus.Items.Add(GetText("RankKind0"))
        Custom_cbMinus.Items.Add(GetText("RankKind1"))

        ' Division and offset are not rebound here; they stay on their previous keys while hidden.
        Custom_vsCount.DataIdent = nowFilterNo.ToString("00") & "_CustomRank_count"
        Custom_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_CustomRank_maskSize"
        Custom_cbMinus.DataIdent = nowFilterNo.ToString("00") & "_CustomRank_kind"
        Cusom_btnCoef.DataIdent = nowFilterNo.ToString("00") & "_CustomRank_coef000"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_CustomRank_customRankImage"

        ' Hidden because the rank filter uses no division or offset.
        Custom_lblDiv.Visible = False
        Custom_vsDiv.Visible = False
        Custom_ssOffset.Visible = False

        Dim FilterSize As Double
        ' Moves the kind and coefficient rows up into the space left by the hidden division and
        ' offset rows.
        Custom_lblMinus.Location = New Point(Custom_lblMinus.Location.X, 140)
        Custom_cbMinus.Location = New Point(Custom_cbMinus.Location.X, 140)
        Custom_lblCoef.Location = New Point(Custom_lblCoef.Location.X, 190)
        Cusom_btnCoef.Location = New Point(Cusom_btnCoef.Location.X, 190)

        ' Same 2m+3 width mapping as the linear panel.
        FilterSize = Custom_ssFilterSize.Measurement * 2 + 3
        Custom_lblSize.Text = FilterSize.ToString & " X " & FilterSize.ToString

        grpCustom.Controls.Add(btnPanelOK)
        grpCustom.TitleText = GetText("CustomRank")
        grpTarget.Visible = True
        grpCustom.Visible = True
        grpDisplay.Visible = True

    End Sub
#End Region

#Region "係数設定ボタンクリックイベント"
    ''' <summary>
    ''' 係数設定ダイアログを開き、係数値を更新
    ''' </summary>
    Private Sub Cusom_btnCoef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cusom_btnCoef.Click
        ' FilterCoefSize keeps the mask setting on the form, which is passed to the dialog below.
        ' With a setting of 2, coefWidth is 7 and the loops cover 49 keys, coef000 to coef048.
        FilterCoefSize = CInt(Custom_ssFilterSize.Measurement)
        Dim coefWidth As Integer = 2 * FilterCoefSize + 3
        Dim lineDialog As FilterCoef
        Dim i As Integer
        Dim j As Integer
        Dim rankDialog As FilterCoef
        Dim k As Integer
        Dim m As Integer

        ' Any tag other than "CustomLine", including no tag, uses the rank keys.
        If grpCustom.Tag = "CustomLine" Then
            For i = 0 To coefWidth * coefWidth - 1
                ' The "000" format pads the index, so i = 12 reads key "…_CustomLine_coef012".
                FilterCoef(i) = CInt(UnitDataN(nowFilterNo.ToString("00") & "_CustomLine_coef" & i.ToString("000")))
            Next
            ' The dialog receives this form and the filter number. Storage is updated from
            ' FilterCoef only after OK; any other result leaves the stored coefficients unchanged.
            lineDialog = New FilterCoef(Me, nowFilterNo)
            If lineDialog.ShowDialog() = DialogResult.OK Then
                For j = 0 To coefWidth * coefWidth - 1
                    UnitDataN(nowFilterNo.ToString("00") & "_CustomLine_coef" & j.ToString("000")) = FilterCoef(j)
                Next
            End If
        Else
            For k = 0 To coefWidth * coefWidth - 1
                FilterCoef(k) = CInt(UnitDataN(nowFilterNo.ToString("00") & "_CustomRank_coef" & k.ToString("000")))
            Next
            ' Same load, dialog and write-back sequence as the linear branch, using the CustomRank
            ' keys.
            rankDialog = New FilterCoef(Me, nowFilterNo)
            If rankDialog.ShowDialog() = DialogResult.OK Then
                For m = 0 To coefWidth * coefWidth - 1
                    UnitDataN(nowFilterNo.ToString("00") & "_CustomRank_coef" & m.ToString("000")) = FilterCoef(m)
                Next
            End If
        End If
        ' Repaints the image whether or not the dialog was confirmed.
        imgMain.Refresh()
    End Sub
#End Region

#Region "フィルタサイズ変更時のラベル値更新処理"
    ''' <summary>
    ''' フィルタサイズ変更時のラベル値更新処理
    ''' </summary>
    Private Sub Custom_ssFilterSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom_ssFilterSize.ValueChanged
        ' Uses the same 2m+3 mapping as the panel openers, so the label agrees with the
        ' coefficient grid width.
        Dim FilterSize As Double = Custom_ssFilterSize.Measurement * 2 + 3
        Custom_lblSize.Text = FilterSize.ToString & " X " & FilterSize.ToString
    End Sub
#End Region

#End Region

#Region "演算指定エリアのイベント"

#Region "パネルオープン関数"

    ''' <summary>
    ''' 演算パネルオープン
    ''' </summary>
    Private Sub OpenCalcPanel()

        ' Same flag as the other panels: filter number plus one.
        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        ' Binds the kind list and region range to this filter's keys. The mode and value controls
        ' are bound per kind inside RefleshCalcPanel.
        Calc_cbKind.DataIdent = nowFilterNo.ToString("00") & "_Calc_kind"
        Calc_lsRegion.DataIdentLow = nowFilterNo.ToString("00") & "_Calc_transLow"
        Calc_lsRegion.DataIdentUpp = nowFilterNo.ToString("00") & "_Calc_transUpp"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Calc_calcImage"

        ' Called after binding so the labels, items and mode and value bindings match the stored
        ' kind.
        RefleshCalcPanel()
        ' Moves the shared OK button into the calculation group before the panels are shown.
        grpCalc.Controls.Add(btnPanelOK)
        grpTarget.Visible = True
        grpCalc.Visible = True
        grpDisplay.Visible = True

    End Sub
#End Region

#Region "演算方法タイプセレクトインデックス変更イベント"
    ''' <summary>
    ''' 演算方法タイプセレクトインデックス変更イベント
    ''' </summary>
    Private Sub Calc_cbKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calc_cbKind.SelectedIndexChanged

        ' The panel is rebuilt from the stored kind, not from SelectedIndex.
        RefleshCalcPanel()


    End Sub

    ''' <summary>
    ''' 演算パネルの表示内容を更新
    ''' </summary>
    Private Sub RefleshCalcPanel()
        Dim KindFlag As Integer
        ' Kind 0 is arithmetic, 1 bitwise, 2 shift and 3 value conversion. A stored kind outside 0
        ' to 3 matches no case, so the labels, items and bindings from before stay in place.
        KindFlag = CInt(UnitDataN(nowFilterNo.ToString("00") & "_Calc_kind"))
        Select Case KindFlag
            Case 0
                Calc_lblMode.Text = GetText("calcMode")
                Calc_lblValue.Text = GetText("calcValue")
                Calc_cbMode.Items.Clear()
                Calc_cbMode.Items.Add(GetText("calcMode0"))     '+
                Calc_cbMode.Items.Add(GetText("calcMode1"))     '-
                Calc_cbMode.Items.Add(GetText("calcMode2"))     '×
                Calc_cbMode.Items.Add(GetText("calcMode3"))     '÷

                ' Arithmetic operands range from 0 to 255.
                Calc_vsValue.MinValue = 0
                Calc_vsValue.MaxValue = 255
                ' Each kind binds mode and value to its own keys, so switching kinds keeps a
                ' separate mode and value per kind.
                Calc_cbMode.DataIdent = nowFilterNo.ToString("00") & "_Calc_calcMode"
                Calc_vsValue.DataIdent = nowFilterNo.ToString("00") & "_Calc_calcValue"

                Calc_lblRegion.Visible = False
                Calc_lsRegion.Visible = False
            Case 1
                Calc_lblMode.Text = GetText("bitMode")
                Calc_lblValue.Text = GetText("bitValue")
                Calc_cbMode.Items.Clear()
                Calc_cbMode.Items.Add(GetText("bitMode0"))      'AND
                Calc_cbMode.Items.Add(GetText("bitMode1"))      'OR
                Calc_cbMode.Items.Add(GetText("bitMode2"))      'XOR
                Calc_cbMode.Items.Add(GetText("bitMode3"))      'NOT
                Calc_cbMode.Items.Add(GetText("bitMode4"))      '^AND
                Calc_cbMode.Items.Add(GetText("bitMode5"))      '^OR
                Calc_cbMode.Items.Add(GetText("bitMode6"))      '^XOR

                ' Bitwise operands also range from 0 to 255.
                Calc_vsValue.MinValue = 0
                Calc_vsValue.MaxValue = 255
                Calc_cbMode.DataIdent = nowFilterNo.ToString("00") & "_Calc_bitMode"
                Calc_vsValue.DataIdent = nowFilterNo.ToString("00") & "_Calc_bitValue"


                Calc_lblRegion.Visible = False
                Calc_lsRegion.Visible = False
            Case 2
                Calc_lblMode.Text = GetText("shiftMode")
                Calc_lblValue.Text = GetText("shiftValue")
                Calc_cbMode.Items.Clear()
                Calc_cbMode.Items.Add(GetText("shiftMode0"))    '左シフト
                Calc_cbMode.Items.Add(GetText("shiftMode1"))    '右シフト

                ' Shift amounts range from 1 to 8.
                Calc_vsValue.MinValue = 1
                Calc_vsValue.MaxValue = 8
                Calc_cbMode.DataIdent = nowFilterNo.ToString("00") & "_Calc_shiftMode"
                Calc_vsValue.DataIdent = nowFilterNo.ToString("00") & "_Calc_shiftValue"

                Calc_lblRegion.Visible = False
                Calc_lsRegion.Visible = False
            Case 3
                Calc_lblMode.Text = GetText("transMode")    '変換方法
                Calc_lblValue.Text = GetText("tarnsvalue")  '変換元濃度
                Calc_cbMode.Items.Clear()
                Calc_cbMode.Items.Add(GetText("transMode0"))    '0に変換
                Calc_cbMode.Items.Add(GetText("transMode1"))    '255に変換

                ' The conversion source value ranges from 1 to 255.
                Calc_vsValue.MinValue = 1
                Calc_vsValue.MaxValue = 255
                Calc_cbMode.DataIdent = nowFilterNo.ToString("00") & "_Calc_transMode"
                Calc_vsValue.DataIdent = nowFilterNo.ToString("00") & "_Calc_transValue"

                ' The region range is shown only for the conversion kind.
                Calc_lblRegion.Visible = True
                Calc_lsRegion.Visible = True
        End Select

        ' Run last, because the mode list has just been refilled and the value's enabled state
        ' depends on the new selection.
        RefleshCalcBitValue()
    End Sub
#End Region

#Region "変換方法変更時にセレクトインデックス変更イベント"
    ''' <summary>
    ''' 変換方法変更時にセレクトインデックスを変更
    ''' </summary>
    Private Sub Calc_lsRegion_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calc_lsRegion.ValueChanged
        ' A region change only repaints the image; no other state is updated here.
        imgMain.Refresh()
    End Sub
#End Region

#Region "モード値変更時にセレクトインデックス変更イベント"

    ''' <summary>
    ''' モード値変更時にセレクトインデックスを変更
    ''' </summary>
    Private Sub Calc_cbMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calc_cbMode.SelectedIndexChanged
        ' Only NOT in the bitwise kind disables the value, so every mode change rechecks it.
        RefleshCalcBitValue()
    End Sub

    ''' <summary>
    ''' 演算パネルのビット論理値の有効化無効化を更新
    ''' </summary>
    Private Sub RefleshCalcBitValue()
        ' Uses the combo indexes, not the stored kind. The value is disabled only for kind 1 with
        ' mode index 3 (NOT), which takes no operand. Every other combination enables it.
        If Calc_cbKind.SelectedIndex = 1 And Calc_cbMode.SelectedIndex = 3 Then
            Calc_vsValue.Enabled = False
        Else
            Calc_vsValue.Enabled = True
        End If
    End Sub

#End Region

#End Region

End Class
