' Edits the chain of image filters on this form and loads each filter's settings into controls
' whose DataIdent keys end in the two-digit index of the selected filter (nowFilterNo).
' UpdateTargetData and btnEdit_Click both rebuild the source-image choices from the filters listed
' before the current one, then restore the saved selections before filling the panel of that
' filter's kind. The tab handler moves the shared OK/Cancel buttons and image view onto the shown
' page and picks imgMain.subNo, which chooses the image to draw. Add, edit and clear share
' nowFilterNo, copyFilterNo, refreshPanelFlg and bThFreDiv, and they store data through
' get_UnitDataN, set_UnitDataN and SetUnitData.
Option Strict Off
Option Explicit On 

Imports System.Math
Imports FZ_FormBase.FZ_FormBase
Imports FZ_FormBase.Mila4Net
Imports FZ_CustomControl.CustomControl
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Every per-filter setting group is put at the same point, so only their Visible state decides
    ''' which one shows; grpDispImage and grpTarget also share one point.
    ''' </summary>
    Private Sub InitailGroupPosition()

        '-------------------------------------
        'Target列の幅はGLOBAL変数で持ち再設定する

        Me.grpDispImage.Location = New Point(LocateX, LocateY)
        Me.grpTarget.Location = New Point(LocateX, LocateY)
        ' Only the height is reset, from PanelTargetY1; the designer width is kept.
        Me.grpTarget.Size = New Size(Me.grpTarget.Size.Width, PanelTargetY1)

        '-------------------------------------
        'Filter別設定のデフォルト表示位置を再設定

        Me.grpNormal.Location = New Point(LocateX, PanelSettingY1)
        Me.grpHalation.Location = New Point(LocateX, PanelSettingY1)
        Me.grpShading.Location = New Point(LocateX, PanelSettingY1)
        Me.grpCustom.Location = New Point(LocateX, PanelSettingY1)
        Me.grpCalc.Location = New Point(LocateX, PanelSettingY1)
        ' The multi-image group is the one setting group placed at PanelSettingY2 rather than
        ' PanelSettingY1.
        Me.grpMultiImg.Location = New Point(LocateX, PanelSettingY2)
        Me.grpBinary.Location = New Point(LocateX, PanelSettingY1)
        Me.grpColorGray.Location = New Point(LocateX, PanelSettingY1)
        Me.grpExtract.Location = New Point(LocateX, PanelSettingY1)
        Me.grpEven.Location = New Point(LocateX, PanelSettingY1)
        Me.grpLabeling.Location = New Point(LocateX, PanelSettingY1)
        Me.grpDefect.Location = New Point(LocateX, PanelSettingY1)
        Me.grpEvenEmpha.Location = New Point(LocateX, PanelSettingY1)
        Me.grpDetector.Location = New Point(LocateX, PanelSettingY1)


        '-------------------------------------

        Me.grpDisplay.Location = New Point(PanelDisplaySettingX, PanelDisplaySettingY)
        Me.lblAttention.Location = New Point(LblDisplaySettingX, LblDisplaySettingY)

        ' As with grpTarget, only the height comes from a global (GrpDisplayY1).
        Me.grpDisplay.Size = New Size(Me.grpDisplay.Size.Width, GrpDisplayY1)

    End Sub


    ''' <summary>
    ''' Reloads the selected filter's saved settings into the controls. No value is ever assigned to
    ''' the result, so callers always get 0. Reading listFilter.Items.Item(nowFilterNo) further down
    ''' needs nowFilterNo to be a valid row; -1 throws.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        ' The list is refreshed before its rows are read below for the source choices and the
        ' filter kind.
        RefleshFilterList()

        Dim filterKind As String

        ' Item 0 is the "none" entry, and item k+1 is filter k, labelled "number.name" from list
        ' columns 0 and 1. Only filters before the current one are offered, so the first filter
        ' has just "none".
        cmbFilterImage.Items.Clear()
        cmbFilterImage.Items.Add(GetText("NoneString"))

        If nowFilterNo > 0 Then
            'Rank2ファンクション用
            For i As Integer = 0 To nowFilterNo - 1
                cmbFilterImage.Items.Add(Me.listFilter.Items.Item(i).SubItems(0).Text & "." & Me.listFilter.Items.Item(i).SubItems(1).Text)
            Next i
        End If
        'フィルタのソース画像設定に対する初期化
        cmbTargetImage.DataIdent = "targetKind" & nowFilterNo.ToString("00")
        cbUnitImage.DataIdent = "targetUnit" & nowFilterNo.ToString("00")
        vsTargetUnit.DataIdent = "unitImage" & nowFilterNo.ToString("00")

        cmbFilterImage.DataIdent = "targetNo" & nowFilterNo.ToString("00")
        ' The stored value is a 0-based filter index, shifted by one for the "none" entry, and it
        ' is valid from 0 to Count-2. With nowFilterNo 3 the combo has 4 items: stored 2 selects
        ' index 3, while stored -1 or 3 falls back to 0.
        If (get_UnitDataN(cmbFilterImage.DataIdent) >= 0 And _
            get_UnitDataN(cmbFilterImage.DataIdent) < cmbFilterImage.Items.Count - 1) Then
            cmbFilterImage.SelectedIndex = CInt(get_UnitDataN(cmbFilterImage.DataIdent) + 1)
        Else
            cmbFilterImage.SelectedIndex = 0
        End If
        ' The handler is called directly, so its effects apply even when no selection change
        ' raises the event.
        cmbTargetImage_SelectedIndexChanged(cmbTargetImage, New System.EventArgs())

        '多画面の初期化
        'unitNo1画像番号のロード、設定テキストから特定するため設定が特殊化
        Dim flglgImg1 As Boolean
        Dim FrameNo1 As Integer
        Dim TargetNo1 As Integer
        Dim itemstr1 As String
        Dim patternNo1 As Integer
        ' The saved unit image number is matched against each item from index 1. The number before
        ' the first "." is read after skipping an optional leading "*": "*12.Name" gives
        ' Substring(1, 2) = "12", and "5.Cam" gives "5". An item without "." or with a non-numeric
        ' prefix makes Substring or Integer.Parse throw. Item 0 is never parsed and is the
        ' fallback.
        patternNo1 = CInt(get_UnitDataN(cbUnitImage.DataIdent))
        flglgImg1 = False
        FrameNo1 = 0
        For counter1 As Integer = 1 To cbUnitImage.Items.Count - 1
            itemstr1 = CType(cbUnitImage.Items.Item(counter1), String)
            '#.画面名称から番号取得
            If (itemstr1.Substring(0, 1) <> "*") Then
                FrameNo1 = 0
            Else
                FrameNo1 = 1
            End If
            TargetNo1 = Integer.Parse(itemstr1.Substring(FrameNo1, itemstr1.IndexOf(".") - FrameNo1))
            '#.番号が一致したら設定
            If (TargetNo1 = patternNo1) Then
                cbUnitImage.SelectedIndex = counter1
                flglgImg1 = True
                Exit For
            End If
        Next
        '#失敗したら先頭の値を設定
        If False = flglgImg1 Then
            cbUnitImage.SelectedIndex = 0
        End If

        '測定ウィンドウ
        If tcNormal.SelectedIndex = 0 Then
            set_UnitDataN("Measure", nowFilterNo)
            Labeling_lblMaxNum1.Text = get_UnitDataN("Labeling_Max0").ToString("0.0000")
            Labeling_lblMaxNum2.Text = get_UnitDataN("Labeling_Max1").ToString("0.0000")
            Labeling_lblMaxNum3.Text = get_UnitDataN("Labeling_Max2").ToString("0.0000")
            Labeling_lblMinNum1.Text = get_UnitDataN("Labeling_Min0").ToString("0.0000")
            Labeling_lblMinNum2.Text = get_UnitDataN("Labeling_Min1").ToString("0.0000")
            Labeling_lblMinNum3.Text = get_UnitDataN("Labeling_Min2").ToString("0.0000")
        End If

        ' FilterInfo rows hold an internal kind in column 0 and a text id in column 1. The kind is
        ' found by comparing the localized name against the list's column 1; the last matching row
        ' wins, and no match leaves "" so no Case below runs.
        filterKind = ""
        Dim filterValue As String = listFilter.Items.Item(nowFilterNo).SubItems(1).Text
        For i As Integer = 0 To FilterInfo.GetLength(0) - 1
            If filterValue = GetText(FilterInfo(i, 1)) Then
                filterKind = FilterInfo(i, 0)
            End If
        Next i

        ' Shading and Rank2 share the Shading_ssFilterSize control but have different limits (255
        ' and 63) and separate storage keys.
        Select Case filterKind

            Case "Shading"
                Shading_ssFilterSize.MaxValue = 255
                Shading_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_Shading_filterSize"
                'フィルターサイズ
                Shading_ssFilterSize.Measurement = get_UnitDataN(nowFilterNo.ToString("00") & "_Shading_filterSize")

            Case "Rank2"
                Shading_ssFilterSize.MaxValue = 63
                Shading_ssFilterSize.DataIdent = nowFilterNo.ToString("00") & "_Rank2_filterSize"
                'フィルターサイズ
                Shading_ssFilterSize.Measurement = get_UnitDataN(nowFilterNo.ToString("00") & "_Rank2_filterSize")

            ' This repeats the source selection for the second-image controls; the items and
            ' DataIdent of cmbFilterImage2 and cbUnitImage2 are used as they stand, since they are
            ' not set here.
            Case "MultiImg"
                'Target
                If (get_UnitDataN(cmbFilterImage2.DataIdent) >= 0 And _
                         get_UnitDataN(cmbFilterImage2.DataIdent) < cmbFilterImage2.Items.Count - 1) Then
                    cmbFilterImage2.SelectedIndex = CInt(get_UnitDataN(cmbFilterImage2.DataIdent) + 1)
                Else
                    cmbFilterImage2.SelectedIndex = 0
                End If
                cmbTargetImage2_SelectedIndexChanged(cmbTargetImage2, New System.EventArgs())


                '多画面の初期化
                'unitNo1画像番号のロード、設定テキストから特定するため設定が特殊化
                Dim flglgImg2 As Boolean
                Dim FrameNo2 As Integer
                Dim TargetNo2 As Integer
                Dim itemstr2 As String
                Dim patternNo2 As Integer
                patternNo2 = CInt(get_UnitDataN(cbUnitImage2.DataIdent))
                flglgImg2 = False
                FrameNo2 = 0
                For counter2 As Integer = 1 To cbUnitImage2.Items.Count - 1
                    itemstr2 = CType(cbUnitImage2.Items.Item(counter2), String)
                    '#.画面名称から番号取得
                    If (itemstr2.Substring(0, 1) <> "*") Then
                        FrameNo2 = 0
                    Else
                        FrameNo2 = 1
                    End If
                    TargetNo2 = Integer.Parse(itemstr2.Substring(FrameNo2, itemstr2.IndexOf(".") - FrameNo2))
                    '#.番号が一致したら設定
                    If (TargetNo2 = patternNo2) Then
                        cbUnitImage2.SelectedIndex = counter2
                        flglgImg2 = True
                        Exit For
                    End If
                Next
                ' No item matches: the first one, as for the first source image.
                If False = flglgImg2 Then
                    cbUnitImage2.SelectedIndex = 0
                End If

            Case "Defect"

                ' The stored filter type is 1-based and the combo index 0-based: stored 1 selects
                ' index 0, and stored 0 gives -1, which clears the selection.
                Defect_cmbFilterType.SelectedIndex = CInt(get_UnitDataN(nowFilterNo.ToString("00") & "_Defect_filterType") - 1)

            Case "EvenEmpha"

                ' The stored lower and upper bounds of the EvenEmpha range are restored into the
                ' range control.
                EvenEmpha_lsChange.LowValue = get_UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_lower")
                EvenEmpha_lsChange.UppValue = get_UnitDataN(nowFilterNo.ToString("00") & "_EvenEmpha_upper")


        End Select


    End Function


    ''' <summary>
    ''' OK and Cancel differ only in DialogResult; both clear flagSettingDisp and switch the view to
    ''' the standard output image before closing, and neither writes settings here.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        set_UnitDataN("flagSettingDisp", 0)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        imgMain.subNo = SUBNO_STANDARD_OUTPUTIMAGE
        imgMain.Refresh()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        set_UnitDataN("flagSettingDisp", 0)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        imgMain.subNo = SUBNO_STANDARD_OUTPUTIMAGE
        imgMain.Refresh()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mouse handlers are removed on every tab change and re-added only for a visible defect group.
    ''' RemoveHandler on a handler that is not attached does nothing, so repeated switching never
    ''' stacks subscriptions.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim tabIdent As Integer

        RemoveHandler imgMain.MouseUp, AddressOf pnlView_MouseUp
        RemoveHandler imgMain.MouseDown, AddressOf pnlView_MouseDown
        RemoveHandler imgMain.MouseMove, AddressOf pnlView_MouseMove

        tabIdent = tcNormal.SelectedIndex

        ' Adding a control to another page's Controls moves it from its old parent, so one set of
        ' buttons and one image view follow the selected tab.
        If tabIdent >= 0 Then
            tcNormal.TabPages(tabIdent).Controls.Add(btnOK)
            tcNormal.TabPages(tabIdent).Controls.Add(btnCancel)
            tcNormal.TabPages(tabIdent).Controls.Add(imgMain)
            tcNormal.TabPages(tabIdent).Controls.Add(imgMainToolStrip)
        End If

        Select Case tabIdent

            ' The base image is SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo*SUBNO_COMMON, or the
            ' standard output when no filters exist. The visibility checks then run in order:
            ' defect and labeling replace subNo with their own offsets, labeling clears
            ' flagSettingDisp, and extract sets it back, so the later check wins.
            Case 0      'Setting

                Dim filterNum As Integer
                filterNum = CInt(get_UnitDataN("filterNum"))
                If filterNum < 1 Then
                    imgMain.subNo = SUBNO_STANDARD_OUTPUTIMAGE
                Else
                    imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + _
                                   (nowFilterNo * SUBNO_COMMON)
                End If

                ' The flag stores the filter index plus one, so 0 means no filter's setting
                ' display is active.
                set_UnitDataN("flagSettingDisp", nowFilterNo + 1)
                If grpDefect.Visible Then
                    AddHandler imgMain.MouseUp, AddressOf pnlView_MouseUp
                    AddHandler imgMain.MouseDown, AddressOf pnlView_MouseDown
                    AddHandler imgMain.MouseMove, AddressOf pnlView_MouseMove
                    imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + _
                                   (nowFilterNo * SUBNO_COMMON) + DEFECT_DRAWFIG_SUBNO
                End If
                ' The histogram view shows its own sub-image of the current filter and is
                ' refreshed before the EvenEmpha values are reloaded.
                If grpEvenEmpha.Visible Then
                    EvenEmpha_imgHisto.subNo = SUBNO_ORIGINAL_FILTERIMAGE + _
                                   (nowFilterNo * SUBNO_COMMON) + SUBNO_EVENEMPHA_HIST
                    EvenEmpha_imgHisto.Refresh()
                    RefleshEvenEmphaValue()
                End If
                If grpLabeling.Visible Then
                    imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + _
                                  (nowFilterNo * SUBNO_COMMON) + LABELING_DISPFIG_SUBNO
                    set_UnitDataN("flagSettingDisp", 0)
                End If
                If grpExtract.Visible Then
                    set_UnitDataN("flagSettingDisp", nowFilterNo + 1)
                End If

            Case 1      '対象フィルター
                imgMain.subNo = 10001

            Case 2      '結果出力エリア

                imgMain.subNo = SUBNO_STANDARD_OUTPUTIMAGE
                set_UnitDataN("flagSettingDisp", 0)
                ' The three checkbox handlers are called directly to reapply each output-image
                ' option when this tab opens.
                cbOutImage1_CheckStateChanged(cbOutImage1, New System.EventArgs())
                cbOutImage2_CheckStateChanged(cbOutImage2, New System.EventArgs())
                cbOutImage3_CheckStateChanged(cbOutImage3, New System.EventArgs())

        End Select

    End Sub


    ''' <summary>
    ''' Summary: 存在しない入力アサインは非表示とする
    ''' </summary>
    ''' <remarks></remarks>
    Private Function isVariableSet(ByVal Ident As String) As Boolean

        Dim strBuff As String = ""
        ' inputAssignment is read as "name:value" entries separated by ";", and True is returned
        ' when any entry's name equals Ident exactly. An empty buffer yields one empty entry, so
        ' only an empty Ident matches.
        GetUnitData(unitNo, "inputAssignment", strBuff)

        Dim [paramArray] As String() = strBuff.Split(";"c)
        Dim paramData As String = ""
        Dim paramArray2 As String()

        For Each paramData In [paramArray]
            paramArray2 = paramData.Split(":"c)
            If paramArray2(0) = Ident Then
                Return True
            End If
        Next
        isVariableSet = False


    End Function

    ''' <summary>
    ''' Summary: パラメーター変更可能か否か
    ''' </summary>
    ''' <remarks></remarks>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim strBuff As String = ""
        ' editableData is a ";"-separated list of identifiers; the match is exact and
        ' case-sensitive through the LINQ Contains on the array.
        GetUnitData(unitNo, "editableData", strBuff)

        Dim [paramArray] As String() = strBuff.Split(";"c)

        If [paramArray].Contains(Ident) = True Then
            isEditableParam = True
        Else
            isEditableParam = False
        End If

    End Function


    ''' <summary>
    ''' Each click toggles live ("Through") and frozen display; the view is refreshed only on
    ''' freezing, so the held image is redrawn.
    ''' </summary>
    Private Sub btnDispChange_Click(sender As System.Object, e As System.EventArgs) Handles btnDispChange.Click
        bThFreDiv = Not bThFreDiv
        If (bThFreDiv = True) Then
            imgMain.throughDisp = True
            lblthrFreese.Text = GetText("Through")
        Else
            imgMain.throughDisp = False
            imgMain.Refresh()
            lblthrFreese.Text = GetText("Freeze")
        End If
    End Sub

    ''' <summary>
    ''' Live display and panel refresh are turned off while the add dialog is open. Afterwards the
    ''' dialog reports errors through the global retSelsetFilter, shown with a different message for
    ''' OK and Cancel, and the list and move buttons are refreshed on either result.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim dlg As SelectFilter
        Dim retDlg As System.Windows.Forms.DialogResult

        Dim filterNum As Integer = CInt(get_UnitDataN("filterNum"))

        dlg = New SelectFilter(Me, filterNum, bThFreDiv)
        imgMain.throughDisp = False
        refreshPanelFlg = False
        retDlg = dlg.ShowDialog()

        If retDlg = System.Windows.Forms.DialogResult.OK Then

            'GLOBAL変数による返り値にてエラーを特定する
            If retSelsetFilter <> 0 Then
                MessageDialog.Show(GetText("ErrorMessage0"))
            End If

            RefleshFilterList()
            RefleshMoveBtnStatus()
        End If

        If retDlg = System.Windows.Forms.DialogResult.Cancel Then

            'GLOBAL変数による返り値にてエラーを特定する
            If retSelsetFilter <> 0 Then
                MessageDialog.Show(GetText("ErrorMessage2"))
            End If

            RefleshFilterList()
            RefleshMoveBtnStatus()
        End If

        refreshPanelFlg = True

        ' The live display is restored from bThFreDiv, and a frozen view is redrawn once.
        If bThFreDiv Then
            imgMain.throughDisp = True
        Else
            imgMain.throughDisp = False
            imgMain.Refresh()
        End If

        ' After the list may have changed, any pending copy is dropped and paste is disabled.
        copyFilterNo = -1
        btnPast.Enabled = False


        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        dlg.Dispose()


    End Sub


    ''' <summary>
    ''' Does nothing without a selected filter. Otherwise it rebuilds the source-image choices
    ''' exactly as UpdateTargetData does, then opens the panel for the filter's kind with
    ''' refreshPanelFlg off.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim filterKind As String

        If nowFilterNo < 0 Then Exit Sub

        copyFilterNo = -1
        btnPast.Enabled = False

        'フィルター種別検索

        filterKind = ""
        Dim filterValue As String = listFilter.Items.Item(nowFilterNo).SubItems(1).Text
        For i As Integer = 0 To FilterInfo.GetLength(0) - 1
            If filterValue = GetText(FilterInfo(i, 1)) Then
                filterKind = FilterInfo(i, 0)
            End If
        Next i


        'フィルタのソース画像設定に対する初期化
        cmbFilterImage.Items.Clear()
        cmbFilterImage.Items.Add(GetText("NoneString"))
        If nowFilterNo > 0 Then
            'Rank2ファンクション用
            For i As Integer = 0 To nowFilterNo - 1
                cmbFilterImage.Items.Add(Me.listFilter.Items.Item(i).SubItems(0).Text & "." & Me.listFilter.Items.Item(i).SubItems(1).Text)
            Next i
        End If
        'フィルタのソース画像設定に対する初期化
        cmbTargetImage.DataIdent = "targetKind" & nowFilterNo.ToString("00")
        cbUnitImage.DataIdent = "targetUnit" & nowFilterNo.ToString("00")
        vsTargetUnit.DataIdent = "unitImage" & nowFilterNo.ToString("00")

        cmbFilterImage.DataIdent = "targetNo" & nowFilterNo.ToString("00")
        If (get_UnitDataN(cmbFilterImage.DataIdent) >= 0 And _
            get_UnitDataN(cmbFilterImage.DataIdent) < cmbFilterImage.Items.Count - 1) Then
            cmbFilterImage.SelectedIndex = CInt(get_UnitDataN(cmbFilterImage.DataIdent) + 1)
        Else
            cmbFilterImage.SelectedIndex = 0
        End If
        cmbTargetImage_SelectedIndexChanged(cmbTargetImage, New System.EventArgs())
        '多画面の初期化
        'unitNo1画像番号のロード、設定テキストから特定するため設定が特殊化
        Dim flglgImg As Boolean
        Dim FrameNo As Integer
        Dim TargetNo As Integer
        Dim itemstr As String
        Dim patternNo As Integer
        patternNo = CInt(get_UnitDataN(cbUnitImage.DataIdent))
        flglgImg = False
        FrameNo = 0
        For counter As Integer = 1 To cbUnitImage.Items.Count - 1
            itemstr = CType(cbUnitImage.Items.Item(counter), String)
            '#.画面名称から番号取得
            If (itemstr.Substring(0, 1) <> "*") Then
                FrameNo = 0
            Else
                FrameNo = 1
            End If
            TargetNo = Integer.Parse(itemstr.Substring(FrameNo, itemstr.IndexOf(".") - FrameNo))
            '#.番号が一致したら設定
            If (TargetNo = patternNo) Then
                cbUnitImage.SelectedIndex = counter
                flglgImg = True
                Exit For
            End If
        Next
        '#失敗したら先頭の値を設定
        If False = flglgImg Then
            cbUnitImage.SelectedIndex = 0
        End If

        refreshPanelFlg = False
        ' Shading, Rank2, Binary, Defect, EvenEmpha, the detectors and Log also call
        ' DisplayWarnMessage after their panel opens.
        Select Case filterKind
            Case "Normal"
                '「フィルター全般」の処理

                OpenNormalPanel()
            Case "Normal2"
                OpenNormal2Panel()
            Case "Halation"
                OpenHalationPanel()
            Case "Shading"
                OpenShadingPanel()
                DisplayWarnMessage()
            Case "Rank2"
                OpenRank2Panel()
                DisplayWarnMessage()
            Case "Labeling"
                OpenLabelingPanel()
            Case "CustomLine"
                OpenCustomLinearPanel()
            Case "CustomRank"
                OpenCustomRankPanel()
            Case "Calc"
                OpenCalcPanel()
            Case "MultiImg"
                OpenMultiImgPanel()
            Case "Binary"
                OpenBinaryPanel()
                DisplayWarnMessage()
            Case "ColorGray"
                OpenColorGrayPanel()
            Case "ColorExt"
                OpenColorExtPanel()
            Case "ColorEven"
                OpenEvenPanel()
            Case "Defect"
                ' For Defect the view switches to the figure-drawing sub-image before the panel
                ' opens.
                imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + _
                                (nowFilterNo * SUBNO_COMMON) + DEFECT_DRAWFIG_SUBNO
                OpenDefectPanel()
                DisplayWarnMessage()
            Case "EvenEmpha"
                OpenEvenEmphaPanel()
                DisplayWarnMessage()
            Case "LineDetector"
                OpenLineDetectorPanel()
                DisplayWarnMessage()
            Case "CircleDetector"
                OpenCircleDetectorPanel()
                DisplayWarnMessage()
            Case "Log"
                OpenLogPanel()
                DisplayWarnMessage()
            Case "Guided"
                OpenGuidedPanel()
            Case "WeekSmooth"
                OpenWeekSmoothPanel()
            Case "StrongSmooth"
                OpenStrongSmoothPanel()
            Case "Dilate"
                OpenDilatePanel()
            Case "Erosion"
                OpenErosionPanel()
            Case "Median"
                OpenMedianPanel()
            Case "ExtractEdges"
                OpenExtractEdgesPanel()
            Case "ExtractHorizonEdges"
                OpenExtractHorizonEdgesPanel()
            Case "ExtractVerticalEdges"
                OpenExtractVerticalEdgesPanel()
            Case "EdgeEmphasis"
                OpenEdgeEmphasisPanel()
            Case "Prewitt"
                OpenPrewittPanel()
            Case "Roberts"
                OpenRobertsPanel()
            Case "Laplacian"
                OpenLaplacianPanel()
            ' For an unknown kind the method returns here, with refreshPanelFlg still False and
            ' the list group still shown.
            Case Else
                Exit Sub
        End Select
        refreshPanelFlg = True

        ' The list and image-select groups are hidden and the list disabled while a filter panel
        ' is open.
        grpDispImage.Visible = False
        grpListFilter.Visible = False
        grpListFilter.Enabled = False

        imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' The selected filter is removed only after confirmation, and a nonzero filterResult shows an
    ''' error. Whether or not removal ran, the selection is cleared, each selection-dependent button
    ''' is disabled, and the list is refreshed.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Dim filterNum As Integer
        Dim retUnit As Integer = 0

        refreshPanelFlg = False
        If MessageDialog.Show(GetText("ConfirmMessage0"), "", MessageBoxButtons.OKCancel) = System.Windows.Forms.DialogResult.OK Then
            SetUnitData("exeRemoveFilter", nowFilterNo.ToString)
            retUnit = CInt(get_UnitDataN("filterResult"))
            If retUnit <> 0 Then
                MessageDialog.Show(GetText("ErrorMessage1"))
            End If
        End If
        refreshPanelFlg = True
        copyFilterNo = -1
        btnPast.Enabled = False
        ' filterNum is read after any removal, so it reflects the remaining count.
        filterNum = CInt(get_UnitDataN("filterNum"))

        nowFilterNo = -1
        btnClear.Enabled = False
        btnEdit.Enabled = False
        btnInsert.Enabled = False
        btnCopy.Enabled = False
        btnPast.Enabled = False
        btnFilterDisable.Enabled = False
        RefleshFilterList()
        RefleshMoveBtnStatus()

        If filterNum < 1 Then
            imgMain.subNo = SUBNO_STANDARD_OUTPUTIMAGE
        Else
            ' nowFilterNo is already -1 here, so this evaluates to SUBNO_ORIGINAL_FILTERIMAGE -
            ' SUBNO_COMMON.
            imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + _
                          (nowFilterNo * SUBNO_COMMON)
        End If

        imgMain.Refresh()

    End Sub


End Class
