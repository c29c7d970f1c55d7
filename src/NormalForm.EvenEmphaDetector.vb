' Drives the edge-emphasis range panel and sets up the shared detector group for either line or
' circle detection. Edge-emphasis values are read and written through UnitDataN and SetUnitData
' under keys that start with the two-digit filter number, so filter 3 uses "03_EvenEmpha_lower".
' Two range controls work as a pair: EvenEmpha_lbxChangeSettingRange holds the span the slider may
' move in, and EvenEmpha_lsChange holds the selected lower and upper band inside that span. Code
' that sets these controls itself raises valueChangeFlg first, so the drag handlers return early
' instead of clamping and storing in-between values. The two Open…Panel methods reuse the same
' Detector_ controls, rebinding their DataIdent keys and moving the offset controls between
' parents, so each one must fully undo what the other set.
Imports FZ.UIEventHandler
Imports FZ_CustomControl.MultiLanguageTextManager
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "変数"

#End Region

#Region "フィルタ"

#Region "エッジ強調"
    ''' <summary>
    ''' Runs after the mask size changes, because the filter output range then has to be measured
    ''' again. In max/min mode the band is reset to the whole measured range; otherwise only the
    ''' measurement runs and the current band is kept.
    ''' </summary>
    Private Sub EvenEmpha_ssMaskSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EvenEmpha_ssMaskSize.ValueChanged

        ' Uses the radio button's state here, while EvenEmpha_rdoMaxMin_CheckedChanged branches on
        ' the stored "_EvenEmpha_nor" value instead.
        If EvenEmpha_rdoMaxMin.Checked = True Then

            ' フィルタ結果の最大値と最小値を求める
            UnitDataN("Measure") = nowFilterNo

            ' Stops ValueChangedLow and ValueChangedUpp from clamping or storing while the bounds
            ' and values below are being replaced.
            Me.valueChangeFlg = True

            ' 初期設定
            BeginControlUpdate(EvenEmpha_lsChange)
            EvenEmpha_lsChange.MinValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin")
            EvenEmpha_lsChange.MaxValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax")
            EndControlUpdate(EvenEmpha_lsChange)
            EvenEmpha_lsChange.LowValue = EvenEmpha_lsChange.MinValue                      ' 測定した最小値をセットする
            EvenEmpha_lsChange.UppValue = EvenEmpha_lsChange.MaxValue                      ' 測定した最大値をセットする

            EvenEmpha_lbxChangeSettingRange.LowValue = EvenEmpha_lsChange.LowValue
            EvenEmpha_lbxChangeSettingRange.UppValue = EvenEmpha_lsChange.UppValue

            Me.valueChangeFlg = False
        Else
            ' The nor key is set to 1 only for the Measure write and then put back to 0, so in
            ' assigned mode the stored flag still reads 0 afterwards.
            UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_nor") = 1
            ' フィルタ結果の最大値と最小値を求める
            UnitDataN("Measure") = nowFilterNo
            UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_nor") = 0
        End If

        ' Both branches reach here, so the lower, upper, min and max keys always match the
        ' controls after a mask size change.
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_lower", EvenEmpha_lsChange.LowValue)                  ' 下限
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_upper", EvenEmpha_lsChange.UppValue)                  ' 上限

        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_min", EvenEmpha_lbxChangeSettingRange.LowValue)       ' 下限
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_max", EvenEmpha_lbxChangeSettingRange.UppValue)       ' 上限

        EvenEmpha_lsChange.Refresh()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Handles both radio buttons. Each switch raises this handler twice, once for the button being
    ''' cleared and once for the one being checked, and only the checked one gets past the first
    ''' test.
    ''' </summary>
    Private Sub EvenEmpha_rdoMaxMin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EvenEmpha_rdoMaxMin.CheckedChanged, EvenEmpha_rdoAssign.CheckedChanged
        ' 更新の必要がないときは抜ける
        If CType(sender, FZ_CustomControl.RadioButtonEx).Checked = False Then
            RefleshEvenEmphaPanel()
            Exit Sub
        End If

        Me.valueChangeFlg = True

        ' The branch is chosen by the stored nor key, not by which radio raised the event; nor = 1
        ' gives the full measured range, and any other value takes the assigned-range path.
        If UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_nor") = 1 Then

            ' フィルタ結果の最大値と最小値を求める
            UnitDataN("Measure") = nowFilterNo

            ' 初期設定
            BeginControlUpdate(EvenEmpha_lsChange)
            EvenEmpha_lsChange.MinValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin")
            EvenEmpha_lsChange.MaxValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax")
            EndControlUpdate(EvenEmpha_lsChange)
            EvenEmpha_lsChange.LowValue = EvenEmpha_lsChange.MinValue                      ' 測定した最小値をセットする
            EvenEmpha_lsChange.UppValue = EvenEmpha_lsChange.MaxValue                      ' 測定した最大値をセットする

            EvenEmpha_lbxChangeSettingRange.LowValue = EvenEmpha_lsChange.LowValue
            EvenEmpha_lbxChangeSettingRange.UppValue = EvenEmpha_lsChange.UppValue

            SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_min", EvenEmpha_lbxChangeSettingRange.LowValue)       ' 下限
            SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_max", EvenEmpha_lbxChangeSettingRange.UppValue)       ' 上限

            ' When the band spans the whole measured range, one step per page is used instead of a
            ' tenth of the span.
            EvenEmpha_lsChange.LargeChange = 1

        Else ' 任意設定の場合

            ' CInt rounds to the nearest whole number, with halves going to the even number, so a
            ' stored 12.5 comes back as 12 when it is restored below.
            Dim iBeforeLowValue As Integer = CInt(EvenEmpha_lsChange.LowValue)
            Dim iBeforeUppValue As Integer = CInt(EvenEmpha_lsChange.UppValue)

            BeginControlUpdate(EvenEmpha_lsChange)

            ' Despite its name this is a plain call, not an event: it rebuilds the movable span as
            ' the measured range plus 20% on each side.
            EvenEmpha_lbxChangeSettingRange_ValueChanged()                                  ' 表示レンジが変わると、可動範囲を再設定する必要がある
            EvenEmpha_lsChange.MinValue = EvenEmpha_lbxChangeSettingRange.LowValue          ' 変更可能レンジ最小値
            EvenEmpha_lsChange.MaxValue = EvenEmpha_lbxChangeSettingRange.UppValue          ' 変更可能レンジ最大値

            ' Inside the update block the band is first widened to 0..MAXINUM9DIGIT, and only then
            ' are the saved values written back against the new MinValue and MaxValue.
            EvenEmpha_lsChange.LowValue = 0                                                 ' 下限
            EvenEmpha_lsChange.UppValue = Consts.MAXINUM9DIGIT                              ' 上限
            EndControlUpdate(EvenEmpha_lsChange)

            EvenEmpha_lsChange.LowValue = iBeforeLowValue
            EvenEmpha_lsChange.UppValue = iBeforeUppValue

            RefreshEvenEmphalsChangeLargeChange()
        End If

        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_lower", EvenEmpha_lsChange.LowValue)                  ' 下限
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_upper", EvenEmpha_lsChange.UppValue)                  ' 上限
        Me.valueChangeFlg = False
        imgMain.Refresh()

        RefleshEvenEmphaPanel()
    End Sub

    ''' <summary>
    ''' Triggered when the user drags the slider's lower handle. It keeps the lower value strictly
    ''' below the upper one; for example, with upper = 50, a lower value dragged to 50 or beyond
    ''' becomes 49.
    ''' </summary>
    Private Sub EvenEmpha_lsChange_ValueChangedLow(ByVal sender As Object, ByVal e As System.EventArgs) Handles EvenEmpha_lsChange.ValueChangedLow
        If valueChangeFlg Then Return
        ' 下限値が上限値以上になったときに下限値を上限値-1にする
        If EvenEmpha_lsChange.LowValue >= EvenEmpha_lsChange.UppValue Then
            EvenEmpha_lsChange.LowValue = EvenEmpha_lsChange.UppValue - 1
        End If
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_lower", EvenEmpha_lsChange.LowValue)                  ' 下限
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' The upper handle gets the same rule in reverse: with lower = 20, an upper value dragged to
    ''' 20 or below becomes 21.
    ''' </summary>
    Private Sub EvenEmpha_lsChange_ValueChangedUpp(ByVal sender As Object, ByVal e As System.EventArgs) Handles EvenEmpha_lsChange.ValueChangedUpp
        If valueChangeFlg Then Return
        ' 上限値が下限値以下になったときに上限値を下限値+1にする
        If EvenEmpha_lsChange.UppValue <= EvenEmpha_lsChange.LowValue Then
            EvenEmpha_lsChange.UppValue = EvenEmpha_lsChange.LowValue + 1
        End If
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_upper", EvenEmpha_lsChange.UppValue)                  ' 上限
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Builds the movable span from the measured range plus a 20% margin on each side. For example,
    ''' XMin = 100 and XMax = 200 give 80..220; XMin = 10 and XMax = 200 give 10 - 38 = -28, which
    ''' is clamped to 0.
    ''' </summary>
    Private Sub EvenEmpha_lbxChangeSettingRange_ValueChanged()
        EvenEmpha_lbxChangeSettingRange.LowValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin") _
                        - (UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax") - UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin")) * 0.2
        EvenEmpha_lbxChangeSettingRange.UppValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax") _
                        + (UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax") - UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin")) * 0.2
        ' The span is limited to 0..MAXINUM9DIGIT, the same limits used elsewhere for the slider
        ' bounds.
        If EvenEmpha_lbxChangeSettingRange.LowValue < 0 Then
            EvenEmpha_lbxChangeSettingRange.LowValue = 0
        End If
        If EvenEmpha_lbxChangeSettingRange.UppValue > Consts.MAXINUM9DIGIT Then
            EvenEmpha_lbxChangeSettingRange.UppValue = Consts.MAXINUM9DIGIT
        End If
        ' LargeChange is recomputed from the new span before the slider is redrawn and the min and
        ' max keys are stored.
        RefreshEvenEmphalsChangeLargeChange()
        EvenEmpha_lsChange.Refresh()
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_min", EvenEmpha_lbxChangeSettingRange.LowValue)       ' 下限
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_max", EvenEmpha_lbxChangeSettingRange.UppValue)       ' 上限
    End Sub

    ''' <summary>
    ''' The span's lower end can never rise above the slider's current lower value, so the selected
    ''' band always stays inside the movable span. For example, slider low = 80 and span low set to
    ''' 90 gives a span low of 80 again.
    ''' </summary>
    Private Sub EvenEmpha_lbxChangeSettingRange_ValueChangedMin(ByVal sender As Object, ByVal e As System.EventArgs) Handles EvenEmpha_lbxChangeSettingRange.ValueChangedLow
        If valueChangeFlg Then Return
        If EvenEmpha_lbxChangeSettingRange.LowValue > EvenEmpha_lsChange.LowValue Then EvenEmpha_lbxChangeSettingRange.LowValue = EvenEmpha_lsChange.LowValue
        BeginControlUpdate(EvenEmpha_lsChange)
        ' Only MinValue is updated here; the slider's band values stay as they are.
        EvenEmpha_lsChange.MinValue = EvenEmpha_lbxChangeSettingRange.LowValue
        EndControlUpdate(EvenEmpha_lsChange)
        RefreshEvenEmphalsChangeLargeChange()
        EvenEmpha_lsChange.Refresh()
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_min", EvenEmpha_lbxChangeSettingRange.LowValue)
    End Sub

    ''' <summary>
    ''' The span's upper end can never drop below the slider's current upper value. For example,
    ''' slider upp = 150 and span upp set to 140 gives a span upp of 150 again.
    ''' </summary>
    Private Sub EvenEmpha_lbxChangeSettingRange_ValueChangedMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles EvenEmpha_lbxChangeSettingRange.ValueChangedUpp
        If valueChangeFlg Then Return
        If EvenEmpha_lbxChangeSettingRange.UppValue < EvenEmpha_lsChange.UppValue Then EvenEmpha_lbxChangeSettingRange.UppValue = EvenEmpha_lsChange.UppValue
        BeginControlUpdate(EvenEmpha_lsChange)
        EvenEmpha_lsChange.MaxValue = EvenEmpha_lbxChangeSettingRange.UppValue
        EndControlUpdate(EvenEmpha_lsChange)
        RefreshEvenEmphalsChangeLargeChange()
        EvenEmpha_lsChange.Refresh()
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_max", EvenEmpha_lbxChangeSettingRange.UppValue)
    End Sub

    ''' <summary>
    ''' Makes one page step a tenth of the movable span; for example, a span of 80..220 gives a
    ''' LargeChange of 14.
    ''' </summary>
    Private Sub RefreshEvenEmphalsChangeLargeChange()
        EvenEmpha_lsChange.LargeChange = (EvenEmpha_lbxChangeSettingRange.UppValue - EvenEmpha_lbxChangeSettingRange.LowValue) / 10

        ' A zero result, for example when both ends of the span are equal, falls back to 1 so a
        ' page step always moves the slider.
        If EvenEmpha_lsChange.LargeChange = 0 Then EvenEmpha_lsChange.LargeChange = 1
    End Sub

    ' エッジ強調
    Private Sub RefleshEvenEmphaPanel()
        ' Only enables or disables the two range controls from the stored nor key; it writes no
        ' data.
        Dim Nor As Integer = CInt(UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_nor"))

        ' 正規化であればレンジは触らせない
        If Nor <> 0 Then
            EvenEmpha_lsChange.Enabled = False
            EvenEmpha_lbxChangeSettingRange.Enabled = False
        Else
            EvenEmpha_lsChange.Enabled = True
            EvenEmpha_lbxChangeSettingRange.Enabled = True
            ' LargeChange is refreshed only when the range becomes editable again.
            RefreshEvenEmphalsChangeLargeChange()
        End If

        EvenEmpha_lsChange.Refresh()
    End Sub

    ' エッジ強調
    Private Sub RefleshEvenEmphaValue()

        ' フィルタ結果の最大値と最小値を求める
        UnitDataN("Measure") = nowFilterNo

        ' The flag stays raised until after lsChange.Refresh, so the handlers that react to values
        ' ignore every value set in between. If neither radio is checked, only the redraw, labels
        ' and stored keys below run.
        Me.valueChangeFlg = True
        If EvenEmpha_rdoMaxMin.Checked = True Then          ' 最大最小の場合

            ' 初期設定
            BeginControlUpdate(EvenEmpha_lsChange)
            EvenEmpha_lsChange.MinValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin")
            EvenEmpha_lsChange.MaxValue = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax")
            EndControlUpdate(EvenEmpha_lsChange)
            EvenEmpha_lsChange.LowValue = EvenEmpha_lsChange.MinValue                      ' 測定した最小値をセットする
            EvenEmpha_lsChange.UppValue = EvenEmpha_lsChange.MaxValue                      ' 測定した最大値をセットする

            EvenEmpha_lbxChangeSettingRange.LowValue = EvenEmpha_lsChange.LowValue
            EvenEmpha_lbxChangeSettingRange.UppValue = EvenEmpha_lsChange.UppValue

        ElseIf EvenEmpha_rdoAssign.Checked = True Then ' 任意設定の場合

            Dim iLowValue As Integer
            Dim iUppValue As Integer

            BeginControlUpdate(EvenEmpha_lsChange)
            ' An inverted or empty band is repaired first: the bounds are opened to
            ' 0..MAXINUM9DIGIT and upper becomes lower + 1, unless lower is already at the
            ' ceiling.
            If EvenEmpha_lsChange.LowValue >= EvenEmpha_lsChange.UppValue Then
                EvenEmpha_lsChange.MinValue = 0
                EvenEmpha_lsChange.MaxValue = Consts.MAXINUM9DIGIT

                If EvenEmpha_lsChange.LowValue < Consts.MAXINUM9DIGIT Then
                    EvenEmpha_lsChange.UppValue = EvenEmpha_lsChange.LowValue + 1
                End If
            End If

            ' The repaired band is saved here and written back after the bounds change, so it
            ' survives the temporary values set below.
            iLowValue = CInt(EvenEmpha_lsChange.LowValue)
            iUppValue = CInt(EvenEmpha_lsChange.UppValue)

            ' The span is widened only on a side that no longer covers the band, by 20% of the
            ' band width. For example, a band of 100..150 with span low 120 gives a span low of
            ' 90.
            If EvenEmpha_lbxChangeSettingRange.LowValue > EvenEmpha_lsChange.LowValue Then EvenEmpha_lbxChangeSettingRange.LowValue = EvenEmpha_lsChange.LowValue - (EvenEmpha_lsChange.UppValue - EvenEmpha_lsChange.LowValue) * 0.2
            If EvenEmpha_lbxChangeSettingRange.UppValue < EvenEmpha_lsChange.UppValue Then EvenEmpha_lbxChangeSettingRange.UppValue = EvenEmpha_lsChange.UppValue + (EvenEmpha_lsChange.UppValue - EvenEmpha_lsChange.LowValue) * 0.2
            If EvenEmpha_lbxChangeSettingRange.LowValue < 0 Then
                EvenEmpha_lbxChangeSettingRange.LowValue = 0
            End If
            If EvenEmpha_lbxChangeSettingRange.UppValue > Consts.MAXINUM9DIGIT Then
                EvenEmpha_lbxChangeSettingRange.UppValue = Consts.MAXINUM9DIGIT
            End If
            ' Setting both the bounds and the band values to the span puts the control in a known
            ' state before the saved band is restored.
            EvenEmpha_lsChange.MinValue = EvenEmpha_lbxChangeSettingRange.LowValue
            EvenEmpha_lsChange.MaxValue = EvenEmpha_lbxChangeSettingRange.UppValue
            EvenEmpha_lsChange.LowValue = EvenEmpha_lbxChangeSettingRange.LowValue
            EvenEmpha_lsChange.UppValue = EvenEmpha_lbxChangeSettingRange.UppValue
            EndControlUpdate(EvenEmpha_lsChange)

            EvenEmpha_lsChange.LowValue = iLowValue
            EvenEmpha_lsChange.UppValue = iUppValue

            RefreshEvenEmphalsChangeLargeChange()
        End If
        EvenEmpha_lsChange.Refresh()
        Me.valueChangeFlg = False
        ' 測定結果に合わせて各パラメータ画面の表示を調整する
        EvenEmpha_lblDisplayXMin.Text = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin").ToString
        EvenEmpha_lblDisplayXMax.Text = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax").ToString
        EvenEmpha_lblDisplayYMax.Text = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayYMax").ToString
        EvenEmpha_lblHistXMin.Text = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMin").ToString
        EvenEmpha_lblHistXMax.Text = UnitDataN(nowFilterNo.ToString("00") & "_" & "EvenEmpha_displayXMax").ToString

        ' All four edge-emphasis keys are written here so the stored data matches the controls
        ' after the measurement.
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_lower", EvenEmpha_lsChange.LowValue)                  ' 下限
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_upper", EvenEmpha_lsChange.UppValue)                  ' 上限

        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_min", EvenEmpha_lbxChangeSettingRange.LowValue)       ' 下限
        SetUnitData(nowFilterNo.ToString("00") & "_" & "EvenEmpha_max", EvenEmpha_lbxChangeSettingRange.UppValue)       ' 上限
    End Sub

#End Region

#Region "ラインディテクタ"
    ''' <summary>
    ''' Sets up the shared detector group for line detection and binds its controls to
    ''' "_LineDetector_" keys for the current filter.
    ''' </summary>
    Private Sub OpenLineDetectorPanel()

        ' The stored value is the filter number plus one, so filter 0 stores 1.
        UnitDataN("flagSettingDisp") = nowFilterNo + 1
        grpDetector.TitleText = GetText("LineDetector")
        Detector_lblOffset.Text = GetText("Offset")
        grpDetector.Tag = "LineDetector"
        Detector_ssGain.SmallChange = 0.1
        Detector_ssExtLevel.SmallChange = 0.1
        Detector_ssExtLevel.LargeChange = 1
        Detector_ssLineSize.SmallChange = 0.1
        Detector_ssThinningNum.LargeChange = 1
        ' ThinningNum.MinValue is not set here, so it keeps its last value, for example 1 after
        ' OpenCircleDetectorPanel has run.
        Detector_ssThinningNum.MaxValue = 4
        ' The line detector allows a negative offset; OpenCircleDetectorPanel sets this bound back
        ' to 0.
        Detector_ssOffset.MinValue = -255
        Detector_ssGain.MinValue = 0.1
        Detector_ssGain.MaxValue = 10
        Detector_cmbFilterType.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_filterType"
        ' All five direction radios share one key, so whichever radio is checked decides the
        ' single stored direction value.
        Detector_rdoDirAll.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_direction"
        Detector_rdoDirX.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_direction"
        Detector_rdoDirY.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_direction"
        Detector_rdoDirUpperRight.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_direction"
        Detector_rdoDirLowerRight.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_direction"
        Detector_ssExtLevel.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_extractionLevel"
        Detector_ssLineSize.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_lineSize"
        Detector_ssThinningNum.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_thinningNum"
        Detector_ssGain.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_gain"
        Detector_ssOffset.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_offset"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_image"

        ' valThinningNum is bound to the same key as ssThinningNum; the ss control is hidden
        ' below, so this panel edits the value only through the val control.
        Detector_valThinningNum.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_thinningNum"
        Detector_valFiltKernelSize.DataIdent = nowFilterNo.ToString("00") + "_" + "LineDetector_filtKernelSize"

        Detector_lblFilterType.Visible = True
        Detector_cmbFilterType.Visible = True

        Guided_lblCount.Visible = False
        Guided_vsCount.Visible = False
        Detector_grpSizeAndStrength.Visible = False
        Detector_grpDirectionSelect.Visible = True
        Detector_grpLevelAndSize.Visible = True
        Detector_grpAdvancedSetting.Visible = True
        Detector_ssThinningNum.Visible = False
        Detector_valThinningNum.Visible = True
        Detector_lblThinningNum.Visible = True
        Detector_valFiltKernelSize.Visible = True
        Detector_lblFiltKernelSize.Visible = True
        ' These positions depend on the group layout applied further down, where the
        ' advanced-settings group is moved to Y = 300.
        Detector_valThinningNum.Location = New Point(Detector_valThinningNum.Location.X, 247)
        Detector_lblThinningNum.Location = New Point(Detector_lblThinningNum.Location.X, 247)
        Detector_valFiltKernelSize.Location = New Point(Detector_valFiltKernelSize.Location.X, 275)
        Detector_lblFiltKernelSize.Location = New Point(Detector_lblFiltKernelSize.Location.X, 275)
        Detector_grpLevelAndSize.Location = New Point(6, 109)
        Detector_ssThinningNum.Location = New Point(Detector_ssThinningNum.Location.X, 255)
        Detector_grpAdvancedSetting.Location = New Point(Detector_grpAdvancedSetting.Location.X, 300)

        Detector_ssOffset.Height = 20

        grpDetector.Controls.Add(btnPanelOK)
        grpDetector.TitleText = GetText("LineDetector")
        grpTarget.Visible = True
        grpDetector.Visible = True

        ' The imageFormat key has no underscore between the name and the filter number, unlike the
        ' other keys. The attention label is hidden only when that value equals 1.
        Dim imageFormat As Integer = CInt(UnitDataN("imageFormat" & nowFilterNo.ToString("00")))
        If imageFormat = 1 Then
            lblAttention.Visible = False
        Else
            lblAttention.Visible = True
        End If

        grpDisplay.Visible = True
        ' Moves the offset label and slider from the detector group into the advanced-settings
        ' group. Adding a control to another Controls collection also takes it out of its previous
        ' parent.
        grpDetector.Controls.Remove(Detector_lblOffset)
        grpDetector.Controls.Remove(Detector_ssOffset)
        Detector_grpAdvancedSetting.Controls.Add(Detector_lblOffset)
        Detector_grpAdvancedSetting.Controls.Add(Detector_ssOffset)
        Detector_grpAdvancedSetting.Size = New Size(341, 167)
        Detector_lblOffset.Location = New Point(15, 91)
        Detector_ssOffset.Location = New Point(91, 91)

    End Sub
#End Region

#Region "サークルディテクタ"
    ''' <summary>
    ''' Sets up the same shared detector controls for circle detection and binds them to
    ''' "_CircleDetector_" keys. The direction, level-and-size and size-and-strength groups are
    ''' hidden.
    ''' </summary>
    Private Sub OpenCircleDetectorPanel()

        UnitDataN("flagSettingDisp") = nowFilterNo + 1

        grpDetector.TitleText = GetText("CircleDetector")
        ' The offset label is reused with the DetectLevel text, and its slider is bound to the
        ' CircleDetector_offset key.
        Detector_lblOffset.Text = GetText("DetectLevel")
        grpDetector.Tag = "CircleDetector"
        Detector_ssGain.SmallChange = 0.1
        ' Here thinning is edited through the integer slider limited to 1..20, in contrast to the
        ' val control used by the line panel.
        Detector_ssThinningNum.LargeChange = 2
        Detector_ssThinningNum.MaxValue = 20
        Detector_ssThinningNum.MinValue = 1
        Detector_ssGain.MinValue = 0.1
        Detector_ssGain.MaxValue = 10
        Detector_cmbFilterType.DataIdent = nowFilterNo.ToString("00") + "_" + "CircleDetector_filterType"
        Detector_ssThinningNum.DataIdent = nowFilterNo.ToString("00") + "_" + "CircleDetector_thinningNum"
        Detector_ssGain.DataIdent = nowFilterNo.ToString("00") + "_" + "CircleDetector_gain"
        Detector_ssOffset.DataIdent = nowFilterNo.ToString("00") + "_" + "CircleDetector_offset"
        chkResultImage.DataIdent = nowFilterNo.ToString("00") + "_" + "CircleDetector_image"
        Detector_lblFilterType.Visible = True
        Detector_cmbFilterType.Visible = True

        Guided_lblCount.Visible = False
        Guided_vsCount.Visible = False
        Detector_grpAdvancedSetting.Visible = True
        Detector_grpDirectionSelect.Visible = False
        Detector_grpLevelAndSize.Visible = False
        Detector_grpSizeAndStrength.Visible = False
        Detector_ssThinningNum.Visible = True
        Detector_valThinningNum.Visible = False     ' サークルディテクタでは整数で置く
        Detector_lblThinningNum.Visible = False     ' サークルディテクタでは整数で置く
        Detector_valFiltKernelSize.Visible = False  ' フィルタカーネルサイズは出さない
        Detector_lblFiltKernelSize.Visible = False  ' フィルタカーネルサイズは出さない

        Detector_ssThinningNum.Location = New Point(Detector_ssThinningNum.Location.X, 72)
        grpDetector.Controls.Add(btnPanelOK)
        grpDetector.TitleText = GetText("CircleDetector")
        grpTarget.Visible = True
        grpDetector.Visible = True

        Dim imageFormat As Integer = CInt(UnitDataN("imageFormat" & nowFilterNo.ToString("00")))
        If imageFormat = 1 Then
            lblAttention.Visible = False
        Else
            lblAttention.Visible = True
        End If

        grpDisplay.Visible = True
        ' Reverses the move made by OpenLineDetectorPanel: the offset controls go back to
        ' grpDetector, and the advanced group shrinks and moves to Y = 230.
        Detector_grpAdvancedSetting.Controls.Remove(Detector_lblOffset)
        Detector_grpAdvancedSetting.Controls.Remove(Detector_ssOffset)
        Detector_grpAdvancedSetting.Size = New Size(341, 95)
        Detector_grpAdvancedSetting.Location = New Point(Detector_grpAdvancedSetting.Location.X, 230)
        grpDetector.Controls.Add(Detector_lblOffset)
        grpDetector.Controls.Add(Detector_ssOffset)
        ' Positions are relative to grpDetector, so they move with the group.
        Detector_lblOffset.Location = New Point(25, 160)
        Detector_ssOffset.Location = New Point(101, 160)

        Detector_ssThinningNum.Title = GetText("CircleThinningNum")
        ' Set last, after the line panel may have set this bound to -255, so the circle detector's
        ' level cannot go negative.
        Detector_ssOffset.MinValue = 0

    End Sub
#End Region

#End Region

End Class
