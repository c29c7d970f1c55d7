' Drives four filter-setting panels of the form: colour extraction (shared with labeling),
' evening, defect emphasis and even emphasis. Each Open routine records the open filter in
' UnitDataN("flagSettingDisp"), binds controls to UnitDataN keys built from the two-digit filter
' number, a panel prefix and a field name, adds the shared btnPanelOK button and shows the panel
' groups. Event handlers then refresh previews from those same keys, so the key strings written
' when a panel opens must match the ones the handlers read back. For colour extraction,
' grpExtract.Tag picks the key prefix and the region combo picks one of eight setting slots whose
' number ends each per-slot key.
Imports FZ_MacroUISupport
Imports FZ_CustomControl
Imports FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " ColorExtPanel共通コントロール処理 "

    '************************************************
    '   色抽出　パネル オープン
    '************************************************
    Private Sub OpenColorExtPanel()
        'フィルタ設定画面を開く
        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        'パネルの種類　登録
        grpExtract.Tag = "ColorExt"
        ' The Tag set here is what RefleshColorExtPanel and the paint handler compare against to
        ' choose the ColorExt key prefix over the Labeling one.
        grpExtract.TitleText = GetText("ColorExt")

        'オート設定を解除
        Extract_cbAuto.Checked = False

        ' Slot 0 is selected before any per-slot keys are bound; when this changes the index, the
        ' SelectedIndexChanged handler also runs, storing settingNo and rebinding the keys.
        Extract_cbRegion.SelectedIndex = 0
        Extract_ceColor.ClearProtPoint()

        'コントロールのDataIndent設定
        Extract_cbMulti.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_multiSelect"    '複数選択

        ' Like the multi-select key above, these keys carry no slot number, so invert, fill,
        ' output and image kind are shared by all slots of the filter; for example, filter 3 gives
        ' 03_ColorExt_invert.
        Extract_cbInvert.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_invert"        '反転表示
        Extract_cbFill.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_fill"            '塗りつぶし
        Extract_cbOutput.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_outputImage"   '二値化画面出力
        Extract_cbImageKind.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_imageKind"  '画像の種類

        ' Binds the per-slot keys for the current region index; it must follow the Tag assignment,
        ' since neither branch of RefleshColorExtPanel matches otherwise.
        RefleshColorExtPanel()

        'パネルの種類の設定でDataIdentの末尾数字を変えているので、ここは必ず「0」にする
        UnitDataN("settingNo") = 0

        '必須：パネルにボタンを追加し、ボタンイベント処理関数にボタンの表示・非表示処理を記載
        grpExtract.Controls.Add(btnPanelOK)

        ' Without multi-select only slot 0 is editable, so the region combo is forced back to 0
        ' and locked; this mirrors Extract_cbMulti_CheckStateChanged but leaves the enable
        ' checkbox alone.
        If Extract_cbMulti.Checked = True Then
            Extract_cbRegion.Enabled = True
        Else
            Extract_cbRegion.SelectedIndex = 0
            Extract_cbRegion.Enabled = False
        End If

        ' Fill and output options are shown and the condition button hidden for the
        ' colour-extraction layout.
        Extract_lblFill.Visible = True
        Extract_cbFill.Visible = True
        Extract_lblOutput.Visible = True
        Extract_cbOutput.Visible = True
        Extract_btnCond.Visible = False

        'パネル 表示
        grpTarget.Visible = True

        grpExtract.Visible = True
        grpImage.Visible = True

        '画像の種類選択コンボを「表示パラメータ」パネルに移動
        grpImage.Location = New Point(PanelDisplaySettingX, PanelDisplaySettingY)
        ' Adding the image-kind combo and its label to grpImage moves them into that group, so the
        ' locations set below are relative to grpImage.
        grpImage.Controls.Add(Extract_cbImageKind)              '画像の種類選択コンボボックス
        grpImage.Controls.Add(Extract_ImageKind)
        Extract_ImageKind.Location = New Point(10, 25)
        Extract_cbImageKind.Location = New Point(10, 45)

        Extract_ImageKind.Visible = True
        Extract_cbImageKind.Visible = True

    End Sub

    '************************************************
    '   色抽出　パネル構成　画面展開
    '************************************************
    Private Sub RefleshColorExtPanel()
        ' The region combo index is the slot number appended to every key below; for example,
        ' index 2 with filter 5 binds the enable box to 05_ColorExt_flag2.
        Dim nSettingNo As Integer = Extract_cbRegion.SelectedIndex

        ' Only the key prefix differs between the two branches; any other Tag leaves the previous
        ' bindings in place.
        If grpExtract.Tag = "ColorExt" Then
            Extract_cbEnable.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_flag" & nSettingNo.ToString     'チェックボックス
            Extract_cbOrNot.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_orNo" & nSettingNo.ToString      '色抽出（論理否定）
            Extract_ceColor.DataIdent_HLow = nowFilterNo.ToString("00") & "_ColorExt_lowH" & nSettingNo.ToString
            Extract_ceColor.DataIdent_HUpp = nowFilterNo.ToString("00") & "_ColorExt_uppH" & nSettingNo.ToString
            Extract_ceColor.DataIdent_SLow = nowFilterNo.ToString("00") & "_ColorExt_lowS" & nSettingNo.ToString
            Extract_ceColor.DataIdent_SUpp = nowFilterNo.ToString("00") & "_ColorExt_uppS" & nSettingNo.ToString
            Extract_ceColor.DataIdent_VLow = nowFilterNo.ToString("00") & "_ColorExt_lowV" & nSettingNo.ToString
            Extract_ceColor.DataIdent_VUpp = nowFilterNo.ToString("00") & "_ColorExt_uppV" & nSettingNo.ToString
            Extract_cbBack.DataIdent = nowFilterNo.ToString("00") & "_ColorExt_background" & nSettingNo.ToString

        ElseIf grpExtract.Tag = "Labeling" Then
            Extract_cbEnable.DataIdent = nowFilterNo.ToString("00") & "_Labeling_flag" & nSettingNo.ToString     'チェックボックス
            Extract_cbOrNot.DataIdent = nowFilterNo.ToString("00") & "_Labeling_orNo" & nSettingNo.ToString      'ラベリング（論理否定）
            Extract_ceColor.DataIdent_HLow = nowFilterNo.ToString("00") & "_Labeling_lowH" & nSettingNo.ToString
            Extract_ceColor.DataIdent_HUpp = nowFilterNo.ToString("00") & "_Labeling_uppH" & nSettingNo.ToString
            Extract_ceColor.DataIdent_SLow = nowFilterNo.ToString("00") & "_Labeling_lowS" & nSettingNo.ToString
            Extract_ceColor.DataIdent_SUpp = nowFilterNo.ToString("00") & "_Labeling_uppS" & nSettingNo.ToString
            Extract_ceColor.DataIdent_VLow = nowFilterNo.ToString("00") & "_Labeling_lowV" & nSettingNo.ToString
            Extract_ceColor.DataIdent_VUpp = nowFilterNo.ToString("00") & "_Labeling_uppV" & nSettingNo.ToString
            Extract_cbBack.DataIdent = nowFilterNo.ToString("00") & "_Labeling_background" & nSettingNo.ToString
        End If

        ' Runs last so the colour frame reflects the newly bound slot.
        ColorUpdate()
    End Sub

    ''' <summary>
    ''' Storing the index in settingNo before rebinding keeps it equal to the slot number used in
    ''' the keys.
    ''' </summary>
    Private Sub Extract_cbRegion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_cbRegion.SelectedIndexChanged
        'settingNo
        UnitDataN("settingNo") = Extract_cbRegion.SelectedIndex

        '画面展開
        RefleshColorExtPanel()
    End Sub

    Private Sub Extract_cbAuto_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_cbAuto.CheckStateChanged
        ' Mirrors the auto checkbox into the colour control; OpenColorExtPanel unchecks it each
        ' time the panel opens.
        Extract_ceColor.AutoSetting = Extract_cbAuto.Checked
    End Sub

    ''' <summary>
    ''' Overlays the stored hue and saturation range of each enabled slot 0 through 7 on the colour
    ''' pad. It reads UnitDataN directly rather than the controls, so slots other than the selected
    ''' one are drawn too. V limits are not read; only H and S reach DrawOtherColorArea.
    ''' </summary>
    Private Sub Extract_ceColor_PaintColorPad(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Extract_ceColor.PaintColorPad
        Dim drawColor As Color
        Dim lLowH, lUppH, lLowS, lUppS As Integer

        '登録色パス表示
        Dim nSettingNo As Integer

        If grpExtract.Tag = "ColorExt" Then       '色抽出
            For nSettingNo = 0 To 7
                ' A slot is drawn only when its flag is nonzero; the multi-select-off path stores
                ' -1 here, which counts as enabled.
                If UnitDataN(nowFilterNo.ToString("00") & "_ColorExt_flag" & nSettingNo.ToString) <> 0 Then

                    ' Red marks a slot stored with its logical-NOT flag set and black a normal
                    ' one; for example, flag2 = 1 and orNo2 = 0 draws slot 2 in black.
                    If UnitDataN(nowFilterNo.ToString("00") & "_ColorExt_orNo" & nSettingNo.ToString) <> 0 Then  '浮き出し設定(論理否定)：いずれかにチェック
                        drawColor = Color.Red
                    Else
                        drawColor = Color.Black
                    End If

                    lLowH = UnitDataN(nowFilterNo.ToString("00") & "_ColorExt_lowH" & nSettingNo.ToString)
                    lUppH = UnitDataN(nowFilterNo.ToString("00") & "_ColorExt_uppH" & nSettingNo.ToString)

                    lLowS = UnitDataN(nowFilterNo.ToString("00") & "_ColorExt_lowS" & nSettingNo.ToString)
                    lUppS = UnitDataN(nowFilterNo.ToString("00") & "_ColorExt_uppS" & nSettingNo.ToString)

                    Me.Extract_ceColor.DrawOtherColorArea(lLowH, lUppH, lLowS, lUppS, drawColor, e.Graphics)
                End If
            Next

        ElseIf grpExtract.Tag = "Labeling" Then   'ラベリング
            ' Same loop as above, reading the Labeling keys.
            For nSettingNo = 0 To 7
                If UnitDataN(nowFilterNo.ToString("00") & "_Labeling_flag" & nSettingNo.ToString) <> 0 Then

                    If UnitDataN(nowFilterNo.ToString("00") & "_Labeling_orNo" & nSettingNo.ToString) <> 0 Then    '浮き出し設定(論理否定)：いずれかにチェック
                        drawColor = Color.Red
                    Else
                        drawColor = Color.Black
                    End If

                    lLowH = UnitDataN(nowFilterNo.ToString("00") & "_Labeling_lowH" & nSettingNo.ToString)
                    lUppH = UnitDataN(nowFilterNo.ToString("00") & "_Labeling_uppH" & nSettingNo.ToString)

                    lLowS = UnitDataN(nowFilterNo.ToString("00") & "_Labeling_lowS" & nSettingNo.ToString)
                    lUppS = UnitDataN(nowFilterNo.ToString("00") & "_Labeling_uppS" & nSettingNo.ToString)

                    Me.Extract_ceColor.DrawOtherColorArea(lLowH, lUppH, lLowS, lUppS, drawColor, e.Graphics)
                End If
            Next
        End If
    End Sub

    Private Sub Extract_ceColor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_ceColor.ValueChanged
        ' Updates the colour frame first, then repaints the main image so the preview follows the
        ' edited range.
        ColorUpdate()
        imgMain.Refresh()
    End Sub

    Private Sub Extract_cbOrNot_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_cbOrNot.CheckStateChanged, Extract_cbEnable.CheckStateChanged
        ' Repainting the colour pad reruns the PaintColorPad handler, so toggling enable or NOT
        ' redraws the slot outlines at once.
        Extract_ceColor.Refresh()
        ColorUpdate()
    End Sub

    Private Sub Extract_cbMulti_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_cbMulti.CheckStateChanged
        ' Turning multi-select on unlocks both the region combo and the enable box.
        If Extract_cbMulti.Checked = True Then
            Extract_cbRegion.Enabled = True
            Extract_cbEnable.Enabled = True
        Else
            ' Turning multi-select off falls back to slot 0, stores -1 under its enable key, and
            ' checks and locks the enable box, so the single remaining slot stays active.
            Extract_cbRegion.SelectedIndex = 0
            Extract_cbRegion.Enabled = False

            UnitDataN(Extract_cbEnable.DataIdent) = -1
            Extract_cbEnable.Checked = True
            Extract_cbEnable.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the average colour of the selected range as a 20-pixel frame while the slot is
    ''' enabled, and removes the frame (width 0) otherwise.
    ''' </summary>
    Private Sub ColorUpdate()
        '色   選択色を円全体に設定・表示
        If Extract_cbEnable.Checked = True Then
            Extract_picColor.FrameWidth = 20
            Extract_picColor.FrameColor = Extract_ceColor.GetAverageColor()
        Else
            Extract_picColor.FrameWidth = 0
        End If
    End Sub

    Private Sub Extract_btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Extract_btnClear.Click
        '色抽出領域クリア
        Extract_ceColor.H_Low = 0
        ' Resets to the full range: hue 0 to 359, and saturation and value 0 to 255.
        Extract_ceColor.H_Upp = 359
        Extract_ceColor.S_Low = 0
        Extract_ceColor.S_Upp = 255
        Extract_ceColor.V_Low = 0
        Extract_ceColor.V_Upp = 255
        Extract_ceColor.ClearProtPoint()

        ' Refreshes the frame for the reset range; the main image is not repainted here.
        ColorUpdate()
    End Sub
#End Region

#Region " 均一化パネル共通処理 "

    '************************************************
    '   均一化　パネル オープン
    '************************************************
    Private Sub OpenEvenPanel()
        'フィルタ設定画面を開く
        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        'コントロールのDataIndent設定
        Even_cmbMode.Items.Clear()
        ' Item order sets the index saved under _Even_mode: 0 centre, 1 right, 2 left.
        Even_cmbMode.Items.Add(GetText("DirCenter"))
        Even_cmbMode.Items.Add(GetText("DirRight"))
        Even_cmbMode.Items.Add(GetText("DirLeft"))

        ' chkResultImage is shared by several panels, so each Open routine rebinds it to its own
        ' key.
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Even_evenImage"
        Even_cmbMode.DataIdent = nowFilterNo.ToString("00") & "_Even_mode"
        Even_ssLevel.DataIdent = nowFilterNo.ToString("00") & "_Even_evenLevel"
        ' Each colour-set control gets three keys, one per channel, suffixed 1 or 2 according to
        ' which colour it edits.
        Even_csColor1.DataIdent_R = nowFilterNo.ToString("00") & "_Even_colorR1"
        Even_csColor1.DataIdent_G = nowFilterNo.ToString("00") & "_Even_colorG1"
        Even_csColor1.DataIdent_B = nowFilterNo.ToString("00") & "_Even_colorB1"
        Even_csColor2.DataIdent_R = nowFilterNo.ToString("00") & "_Even_colorR2"
        Even_csColor2.DataIdent_G = nowFilterNo.ToString("00") & "_Even_colorG2"
        Even_csColor2.DataIdent_B = nowFilterNo.ToString("00") & "_Even_colorB2"

        ' Paints the swatches from the stored RGB values once the keys are bound.
        Call setPanelColor()

        '必須：パネルにボタンを追加し、ボタンイベント処理関数にボタンの表示・非表示処理を記載
        grpEven.Controls.Add(btnPanelOK)

        'パネル 表示
        grpTarget.Visible = True
        grpEven.Visible = True
        grpDisplay.Visible = True

    End Sub

    ''' <summary>
    ''' Handles both colour-set controls. The sender's figure colour goes into clr and is passed to
    ''' SetUnitFigure with 1. Then both controls are reloaded from the _Even_color1_temp and
    ''' _Even_color2_temp keys (0 is R, 1 is G, 2 is B), so one extraction updates both colours.
    ''' </summary>
    Private Sub colSet_ColorExtracted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Even_csColor2.ColorExtracted, Even_csColor1.ColorExtracted
        Dim colSet As ColorSetControl = DirectCast(sender, ColorSetControl)
        Dim clr() As Integer = {0}
        Dim lNewR, lNewG, lNewB As Integer

        colSet.GetFigureColor(clr)
        Call SetUnitFigure(1, clr)

        lNewR = UnitDataN(nowFilterNo.ToString("00") & "_Even_color1_temp0")
        lNewG = UnitDataN(nowFilterNo.ToString("00") & "_Even_color1_temp1")
        lNewB = UnitDataN(nowFilterNo.ToString("00") & "_Even_color1_temp2")

        Even_csColor1.R = lNewR
        Even_csColor1.G = lNewG
        Even_csColor1.B = lNewB

        lNewR = UnitDataN(nowFilterNo.ToString("00") & "_Even_color2_temp0")
        lNewG = UnitDataN(nowFilterNo.ToString("00") & "_Even_color2_temp1")
        lNewB = UnitDataN(nowFilterNo.ToString("00") & "_Even_color2_temp2")

        Even_csColor2.R = lNewR
        Even_csColor2.G = lNewG
        Even_csColor2.B = lNewB
    End Sub

    ''' <summary>
    ''' Reads both stored RGB triples and paints the colour and direction swatches; Color.FromArgb
    ''' throws if any channel lies outside 0 to 255.
    ''' </summary>
    Private Sub setPanelColor()
        Dim lR1, lG1, lB1, lR2, lG2, lB2 As Integer

        lR1 = UnitDataN(nowFilterNo.ToString("00") & "_Even_colorR1")
        lG1 = UnitDataN(nowFilterNo.ToString("00") & "_Even_colorG1")
        lB1 = UnitDataN(nowFilterNo.ToString("00") & "_Even_colorB1")
        lR2 = UnitDataN(nowFilterNo.ToString("00") & "_Even_colorR2")
        lG2 = UnitDataN(nowFilterNo.ToString("00") & "_Even_colorG2")
        lB2 = UnitDataN(nowFilterNo.ToString("00") & "_Even_colorB2")

        Even_picColor1.BackColor = System.Drawing.Color.FromArgb(lR1, lG1, lB1)
        Even_picDir1.BackColor = System.Drawing.Color.FromArgb(lR1, lG1, lB1)
        Even_picColor2.BackColor = System.Drawing.Color.FromArgb(lR2, lG2, lB2)
        Even_picDir2.BackColor = System.Drawing.Color.FromArgb(lR2, lG2, lB2)
    End Sub

    Private Sub Even_ssLevel_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Even_ssLevel.ValueChanged
        ' Repaints the main image whenever the evening level changes.
        imgMain.Refresh()
    End Sub

    Private Sub Even_csColor2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Even_csColor2.ValueChanged, Even_csColor1.ValueChanged
        ' A change in either colour control repaints all four swatches from the stored values.
        setPanelColor()
    End Sub

#End Region

#Region " 傷・欠陥強調 共通パネル処理 "

    '************************************************
    '   傷・欠陥強調　パネル オープン
    '************************************************
    Private Sub OpenDefectPanel()
        Dim nImageFormat As Integer

        'フィルタ設定画面を開く
        '************************************************
        '   イベント追加（傷欠陥強調パネルを開いたときだけイベントを追加）
        '************************************************
        AddHandler imgMain.MouseUp, New MouseEventHandler(AddressOf pnlView_MouseUp)
        ' Together with MouseUp above, these handlers are attached only when the defect panel
        ' opens, so point picking on imgMain starts from this call.
        AddHandler imgMain.MouseDown, New MouseEventHandler(AddressOf pnlView_MouseDown)
        AddHandler imgMain.MouseMove, New MouseEventHandler(AddressOf pnlView_MouseMove)

        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        grpDefect.TitleText = GetText("Defect")     '評価用２
        grpDefect.Tag = "Defect"

        'コントロールのDataIndent設定

        Defect_cmbFilterType.DataIdent = nowFilterNo.ToString("00") & "_Defect_filterType"
        ' Both mode radio buttons share one key, as do both noise radio buttons, so each key holds
        ' which button of its pair is selected.
        Defect_rdoMode0.DataIdent = nowFilterNo.ToString("00") & "_Defect_mode"
        Defect_rdoMode1.DataIdent = nowFilterNo.ToString("00") & "_Defect_mode"
        Defect_ssMaskRadius.DataIdent = nowFilterNo.ToString("00") & "_Defect_maskRadius"
        Defect_ssMaskSpace.DataIdent = nowFilterNo.ToString("00") & "_Defect_maskSpace"
        Defect_rdoNoise0.DataIdent = nowFilterNo.ToString("00") & "_Defect_noise"
        Defect_rdoNoise1.DataIdent = nowFilterNo.ToString("00") & "_Defect_noise"
        Defect_ssNoiseLevel.DataIdent = nowFilterNo.ToString("00") & "_Defect_noiseLevel"
        ' The _double suffix marks gain as fractional, matching the 0.1 small step set below.
        Defect_ssGain.DataIdent = nowFilterNo.ToString("00") & "_Defect_gain_double"            ' ゲインは double

        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_Defect_highContrastImage"
        chkDispProfile.DataIdent = nowFilterNo.ToString("00") & "_Defect_profile"

        ' Arrow steps change gain by 0.1 and page steps by 2.
        Defect_ssGain.SmallChange = 0.1
        Defect_ssGain.LargeChange = 2


        '必須：パネルにボタンを追加し、ボタンイベント処理関数にボタンの表示・非表示処理を記載
        grpDefect.Controls.Add(btnPanelOK)

        'パネル 表示
        grpTarget.Visible = True
        grpDefect.Visible = True

        ' Sets whether the noise-level control is enabled from the stored noise mode before the
        ' panel is used.
        Call RefleshDefectPanel()


        '2006.04.25 追加 ------------------------------------------------------------------------ここから
        nImageFormat = UnitDataN("imageFormat" & nowFilterNo.ToString("00"))
        ' The attention label is hidden only when the stored image format for this filter is 1;
        ' this key puts the filter number after the name, as in imageFormat03.
        If nImageFormat = 1 Then
            lblAttention.Visible = False
        Else
            lblAttention.Visible = True
        End If
        '2006.04.25 追加 --------------------------------------------------------------------------ここまで


        '強調する欠陥　復元(表示されてない)
        Defect_cmbFilterType.SelectedIndex = UnitDataN(nowFilterNo.ToString("00") & "_Defect_filterType") - 1

        ' Resizes the display group to its defect-panel height and places the attention label
        ' inside it.
        grpDisplay.Size = New System.Drawing.Size(grpDisplay.Size.Width, GrpDisplayY2)
        lblAttention.Location = New System.Drawing.Point(LblDisplaySettingX, LblDisplaySettingY1)

        grpDisplay.Visible = True

    End Sub


    Private Sub Defect_rdoNoise0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Defect_rdoNoise0.CheckedChanged
        ' Either noise radio button changing rechecks the stored noise mode.
        Call RefleshDefectPanel()
    End Sub

    Private Sub Defect_rdoNoise1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Defect_rdoNoise1.CheckedChanged
        Call RefleshDefectPanel()
    End Sub

    ''' <summary>
    ''' Noise mode 0 disables the noise level and any other value enables it; it reads UnitDataN,
    ''' not the radio buttons, so it depends on the stored mode already being current.
    ''' </summary>
    Private Sub RefleshDefectPanel()
        Dim lNoise As Integer

        lNoise = UnitDataN(nowFilterNo.ToString("00") & "_Defect_noise")
        If lNoise = 0 Then                  '均等
            Defect_ssNoiseLevel.Enabled = False
        Else                                'ローパス
            Defect_ssNoiseLevel.Enabled = True
        End If
    End Sub

    '************************************************
    '   テンプレート画像登録（マウス関連）
    '************************************************
    Private Sub pnlView_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '変数
        mouseFlag = False
    End Sub

    ''' <summary>
    ''' Starts a drag and stores the pressed point in image coordinates.
    ''' </summary>
    Private Sub pnlView_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '変数
        mouseFlag = True
        Dim gapX As Double
        Dim gapY As Double

        'コントロール上の座標 → 描画座標への変換
        gapX = (e.X - imgMain.origin.X) / imgMain.GetMagnification()
        ' Control pixels become image pixels by subtracting the image origin and dividing by the
        ' magnification: e.X 250, origin 50 and magnification 2 give 100.
        gapY = (e.Y - imgMain.origin.Y) / imgMain.GetMagnification()

        ' Stored as the start point, keyed by the filter number.
        UnitDataN(nowFilterNo.ToString("00") & "_Defect_mouseX") = gapX     '始点 X座標
        UnitDataN(nowFilterNo.ToString("00") & "_Defect_mouseY") = gapY     '始点 Y座標

        '再描画
        imgMain.Refresh()
    End Sub

    Private Sub pnlView_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Tracks only while the button is held between MouseDown and MouseUp, overwriting the same
        ' mouseX and mouseY keys with the current point.
        If mouseFlag = True Then
            Dim gapX As Double
            Dim gapY As Double

            'コントロール上の座標 → 描画座標への変換
            gapX = (e.X - imgMain.origin.X) / imgMain.GetMagnification()
            gapY = (e.Y - imgMain.origin.Y) / imgMain.GetMagnification()

            UnitDataN(nowFilterNo.ToString("00") & "_Defect_mouseX") = gapX     '始点 X座標
            UnitDataN(nowFilterNo.ToString("00") & "_Defect_mouseY") = gapY     '始点 Y座標

            '再描画
            imgMain.Refresh()
        End If
    End Sub

    Private Sub Defect_cmbFilterType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Defect_cmbFilterType.SelectedIndexChanged
        ' The combo index is 0-based but the stored filter type is 1-based, so index 0 stores 1;
        ' OpenDefectPanel restores it by subtracting 1, and a stored 0 becomes index -1, which
        ' stores 0 again.
        UnitDataN(nowFilterNo.ToString("00") & "_Defect_filterType") = Defect_cmbFilterType.SelectedIndex + 1
        RefreshPanel()

        ' Repaints the main image for the new filter type.
        imgMain.Refresh()
    End Sub

#End Region

#Region " 均一化強調 共通パネル処理 "

    '************************************************
    '   均一化強調　パネル オープン
    '************************************************
    Private Sub OpenEvenEmphaPanel()
        Dim nImageFormat As Integer

        'フィルタ設定画面を開く
        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        ' Title and Tag identify the even-emphasis panel before its range controls load.
        grpEvenEmpha.TitleText = GetText("EvenEmpha")     '評価用８
        grpEvenEmpha.Tag = "EvenEmpha"

        'イベント中断
        valueChangeFlg = True

        '変更後最小値・最大値
        EvenEmpha_lbxChangeSettingRange.LowValue = UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_min")
        ' While valueChangeFlg is True, the change-range box receives its stored min and max
        ' before its DataIdent keys are assigned.
        EvenEmpha_lbxChangeSettingRange.UppValue = UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_max")
        EvenEmpha_lbxChangeSettingRange.DataIdentLow = nowFilterNo.ToString("00") & "_EvenEmpha_min"
        EvenEmpha_lbxChangeSettingRange.DataIdentUpp = nowFilterNo.ToString("00") & "_EvenEmpha_max"

        '下限値
        EvenEmpha_lsChange.MinValue = UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_lower")
        ' The slider's bounds and its current values all come from the same lower and upper keys,
        ' so on opening the handles sit at the ends of the range.
        EvenEmpha_lsChange.MaxValue = UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_upper")
        EvenEmpha_lsChange.LowValue = UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_lower")
        EvenEmpha_lsChange.UppValue = UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_upper")
        EvenEmpha_lsChange.DataIdentLow = nowFilterNo.ToString("00") & "_EvenEmpha_lower"
        EvenEmpha_lsChange.DataIdentUpp = nowFilterNo.ToString("00") & "_EvenEmpha_upper"

        'イベント中断解除
        valueChangeFlg = False

        'コントロールのDataIndent設定
        EvenEmpha_ssMaskSize.DataIdent = nowFilterNo.ToString("00") & "_EvenEmpha_maskSize"
        ' The two normalisation radio buttons share the _EvenEmpha_nor key.
        EvenEmpha_rdoMaxMin.DataIdent = nowFilterNo.ToString("00") & "_EvenEmpha_nor"
        EvenEmpha_rdoAssign.DataIdent = nowFilterNo.ToString("00") & "_EvenEmpha_nor"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") & "_EvenEmpha_image"
        EvenEmpha_lblDisplayXMax.DataIdent = nowFilterNo.ToString("00") & "_EvenEmpha_displayXMax"

        Call RefreshEvenEmphalsChangeLargeChange()
        '必須：パネルにボタンを追加し、ボタンイベント処理関数にボタンの表示・非表示処理を記載
        grpEvenEmpha.Controls.Add(btnPanelOK)

        '2006.04.25 追加 ------------------------------------------------------------------------ここから
        nImageFormat = UnitDataN("imageFormat" & nowFilterNo.ToString("00"))
        ' Same image-format check as the defect panel: the attention label is hidden only for
        ' format 1.
        If nImageFormat = 1 Then
            lblAttention.Visible = False
        Else
            lblAttention.Visible = True
        End If
        '2006.04.25 追加 --------------------------------------------------------------------------ここまで

        'パネル 表示
        grpDisplay.Visible = True

        Call RefleshEvenEmphaValue()

        grpTarget.Visible = True
        grpEvenEmpha.Visible = True

        '均一化強調一時非表示用
        EvenEmpha_lblDisplayYMax.Visible = False
        ' Together with the line above, hides the histogram, its axes and its labels; the controls
        ' below are then moved up into the freed space.
        EvenEmpha_lblDisplayXMin.Visible = False
        EvenEmpha_lblMinX.Visible = False
        EvenEmpha_lblAxisX.Visible = False
        EvenEmpha_lblHistXMin.Visible = False
        EvenEmpha_lblDisplayXMax.Visible = False
        EvenEmpha_imgHisto.Visible = False
        EvenEmpha_lblHistXMax.Visible = False
        EvenEmpha_lbl2.Visible = False
        EvenEmpha_lblMaxY.Visible = False
        EvenEmpha_lblMaxX.Visible = False
        EvenEmpha_lblAxisY.Visible = False
        EvenEmpha_lbl1.Visible = False

        ' Each new position hangs off the Bottom of a control placed before it, so this order
        ' matters: lblChangeRange sits 10 below lblNor, lblMin 8 below lblChangeRange, lblMax 10
        ' below lblMin, and the range labels and box below lblMax.
        EvenEmpha_lblChangeRange.Location = New Point(EvenEmpha_lblChangeRange.Left, EvenEmpha_lblNor.Bottom + 10)
        EvenEmpha_lsChange.Location = New Point(EvenEmpha_lsChange.Left, EvenEmpha_lblNor.Bottom + 7)
        EvenEmpha_lblMin.Location = New Point(EvenEmpha_lblMin.Left, EvenEmpha_lblChangeRange.Bottom + 8)
        EvenEmpha_lblMax.Location = New Point(EvenEmpha_lblMax.Left, EvenEmpha_lblMin.Bottom + 10)
        EvenEmpha_lblChangeSettingRange1.Location = New Point(EvenEmpha_lblChangeSettingRange1.Left, EvenEmpha_lblMax.Bottom + 10)
        EvenEmpha_lblChangeSettingRange2.Location = New Point(EvenEmpha_lblChangeSettingRange2.Left, EvenEmpha_lblChangeSettingRange1.Bottom + 2)
        EvenEmpha_lbxChangeSettingRange.Location = New Point(EvenEmpha_lbxChangeSettingRange.Left, EvenEmpha_lblMax.Bottom + 18)
        ' Shrinks the settings group to 175 pixels tall to fit the compacted layout.
        EvenEmpha_grpNormalSetting.Size = New Size(EvenEmpha_grpNormalSetting.Width, 175)

        Call RefleshEvenEmphaPanel()

    End Sub

#End Region

End Class
