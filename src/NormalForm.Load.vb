' Prepares the form when it loads. The Load handler first has InitialControll clear and refill the
' filter list header, the coefficient buffer and every selection combo. It then sets the tab
' captions, passes unitNo to the image controls and chooses the through or freeze display from
' bThFreDiv. Last, it refreshes the filter list and move buttons, locks the combos to DropDownList
' and sets the main image's sub number. Each combo is filled by position, so an item's index is
' its meaning, and reordering an Add line changes what a stored selection refers to. The unit
' combos list only units whose process mode and item identifier pass a filter, and disabled units
' are marked with a leading asterisk.
Imports FZ_FormBase
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' InitialControll has to run before the refresh calls and the style settings further down,
        ' so those act on controls that are already cleared and filled; InitailGroupPosition
        ' follows before any caption is set.
        InitialControll()
        InitailGroupPosition()
        ' タブの初期名称セット
        Me.tabFilter.Text = GetText("tabFilter")
        ' Each of the three tab captions comes from a GetText key spelled the same as the tab's
        ' own name.
        Me.tabRegion.Text = GetText("tabRegion")
        Me.tabImage.Text = GetText("tabImage")
        ' The main image control gets the form's unit count; EvenEmpha_imgHisto receives the same
        ' value further down.
        Me.imgMain.unitNo = Me.unitNo
        ' bThFreDiv chooses the display mode: True turns throughDisp on and labels the toggle with
        ' the "Through" text, while False turns it off and labels it "Freeze". Only the False
        ' branch repaints imgMain immediately.
        If (Me.bThFreDiv = True) Then
            Me.imgMain.throughDisp = True
            Me.lblthrFreese.Text = GetText("Through")
        Else
            Me.imgMain.throughDisp = False
            Me.imgMain.Refresh()
            Me.lblthrFreese.Text = GetText("Freeze")
        End If
        ' Hands tcNormal to tsbNormal's TabControl property after the tab captions above have been
        ' set.
        Me.tsbNormal.TabControl = Me.tcNormal
        '20170227追加
        RefleshFilterList()
        ' Both refresh calls run after InitialControll has cleared listFilter and set its column
        ' captions, so anything they add to the list is not wiped afterwards.
        Call RefleshMoveBtnStatus()
        ' DropDownList makes each combo below selection-only. The user cannot type text that is
        ' not one of the filled items, so SelectedIndex stays either -1 or a valid index into the
        ' fixed item order built in InitialControll.
        Me.cbUnitImage2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbUnitImage.DropDownStyle = ComboBoxStyle.DropDownList

        Me.cmbFilterImage2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbTargetImage2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbFilterImage.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbTargetImage.DropDownStyle = ComboBoxStyle.DropDownList

        Me.ColorGray_cbMode.DropDownStyle = ComboBoxStyle.DropDownList
        Me.ColorGray_cbKind.DropDownStyle = ComboBoxStyle.DropDownList

        Me.Labeling_cbCond.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Labeling_cbOutput.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Labeling_cbExt3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Labeling_cbExt2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Labeling_cbExt1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Labeling_cbSort.DropDownStyle = ComboBoxStyle.DropDownList

        Me.Calc_cbMode.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Calc_cbKind.DropDownStyle = ComboBoxStyle.DropDownList

        Me.Custom_cbMinus.DropDownStyle = ComboBoxStyle.DropDownList

        Me.Extract_cbOutput.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Extract_cbImageKind.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Extract_cbRegion.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Extract_cbBack.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Extract_cbFill.DropDownStyle = ComboBoxStyle.DropDownList

        Me.Shading_cbMethod.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Shading_cbBright.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Shading_cbFilter.DropDownStyle = ComboBoxStyle.DropDownList

        Me.Even_cmbMode.DropDownStyle = ComboBoxStyle.DropDownList

        Me.MultiImg_cbMode.DropDownStyle = ComboBoxStyle.DropDownList
        Me.MultiImg_cbKind.DropDownStyle = ComboBoxStyle.DropDownList

        Me.cbOutputImage.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbOutImage3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbOutImage2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbOutImage1.DropDownStyle = ComboBoxStyle.DropDownList
        ' The histogram control is given the same unitNo as imgMain.
        Me.EvenEmpha_imgHisto.unitNo = Me.unitNo
        Me.Defect_cmbFilterType.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Detector_cmbFilterType.DropDownStyle = ComboBoxStyle.DropDownList

        Me.Labeling_cbExtValue1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Labeling_cbExtValue2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Labeling_cbExtValue3.DropDownStyle = ComboBoxStyle.DropDownList

        ' 標準拡張画面への出力時、標準拡張画像を取得する
        Me.imgMain.subNo = SUBNO_STANDARD_OUTPUTIMAGE

    End Sub
    ''' <summary>
    ''' コントロール初期表示定義
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitialControll()

        ' Every control in this method is cleared before items are added, so calling it again
        ' rebuilds each list instead of appending duplicates. Only column captions 1 and 2 are
        ' set; column 0 keeps whatever text it already has, and the list needs at least three
        ' columns for these lines to succeed.
        Me.listFilter.Items.Clear()
        Me.listFilter.Columns(1).Text = GetText("ItemName")       '項目名
        Me.listFilter.Columns(2).Text = GetText("FilterEnable")        '機能有効無効

        Dim idx As Integer
        ' Zeros FilterCoef at indices 0 through 420, which is 421 elements; the array needs an
        ' upper bound of at least 420 or this loop throws IndexOutOfRangeException.
        For idx = 0 To 420
            Me.FilterCoef(idx) = 0      ' フィルタ係数２Ｄ
        Next


        '対象画像種別
        Me.cmbTargetImage.Items.Clear()
        ' Index order is 0 measure image, 1 pre-image, 2 unit image, 3 filter image.
        ' cmbTargetImage2 receives the identical list, so the same index means the same source in
        ' both combos.
        Me.cmbTargetImage.Items.Add(GetText("MeasureImage"))
        Me.cmbTargetImage.Items.Add(GetText("PreImage"))
        Me.cmbTargetImage.Items.Add(GetText("UnitImage"))
        Me.cmbTargetImage.Items.Add(GetText("FilterImage"))

        Me.cmbTargetImage2.Items.Clear()
        Me.cmbTargetImage2.Items.Add(GetText("MeasureImage"))
        Me.cmbTargetImage2.Items.Add(GetText("PreImage"))
        Me.cmbTargetImage2.Items.Add(GetText("UnitImage"))
        Me.cmbTargetImage2.Items.Add(GetText("FilterImage"))

        '演算方法
        Me.Calc_cbKind.Items.Clear()
        ' The four calculation kinds sit at indices 0-3, matching the digit in their calcKind
        ' keys; likewise Extract_cbRegion's eight entries have index equal to the ExtractColor key
        ' suffix.
        Me.Calc_cbKind.Items.Add(GetText("calcKind0"))
        Me.Calc_cbKind.Items.Add(GetText("calcKind1"))
        Me.Calc_cbKind.Items.Add(GetText("calcKind2"))
        Me.Calc_cbKind.Items.Add(GetText("calcKind3"))
        '抽出条件
        Me.Extract_cbRegion.Items.Clear()
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor0"))
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor1"))
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor2"))
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor3"))
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor4"))
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor5"))
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor6"))
        Me.Extract_cbRegion.Items.Add(GetText("ExtractColor7"))

        ' In the fill, background, output and image-kind combos, the first Add is index 0; for
        ' example, Extract_cbBack index 2 is the LabelRed text. The same ExtractImage_Bin text is
        ' index 0 in Extract_cbOutput but index 3 in Extract_cbImageKind.
        Me.Extract_cbFill.Items.Clear()
        Me.Extract_cbFill.Items.Add(GetText("None"))
        Me.Extract_cbFill.Items.Add(GetText("Edgefill"))
        Me.Extract_cbFill.Items.Add(GetText("Stopgap"))

        Me.Extract_cbBack.Items.Clear()
        Me.Extract_cbBack.Items.Add(GetText("LabelBlack"))
        Me.Extract_cbBack.Items.Add(GetText("LabelWhite"))
        Me.Extract_cbBack.Items.Add(GetText("LabelRed"))
        Me.Extract_cbBack.Items.Add(GetText("LabelGreen"))
        Me.Extract_cbBack.Items.Add(GetText("LabelBlue"))

        Me.Extract_cbOutput.Items.Clear()
        Me.Extract_cbOutput.Items.Add(GetText("ExtractImage_Bin"))
        Me.Extract_cbOutput.Items.Add(GetText("ExtractImage"))

        Me.Extract_cbImageKind.Items.Clear()
        Me.Extract_cbImageKind.Items.Add(GetText("MeasureImage"))
        Me.Extract_cbImageKind.Items.Add(GetText("ExtractImage"))
        Me.Extract_cbImageKind.Items.Add(GetText("ExtractImage_Select"))
        Me.Extract_cbImageKind.Items.Add(GetText("ExtractImage_Bin"))
        '並び替え
        Me.Labeling_cbSort.Items.Clear()
        ' The sort list pairs each of 22 attributes with ascending and then descending, giving 44
        ' items, so attribute = index \ 2 and direction = index Mod 2 (0 ascending). Example:
        ' index 5 gives 5 \ 2 = 2, which is Y, and 5 Mod 2 = 1, which is descending. spacer joins
        ' the two texts with a single space.
        Dim spacer As String = " "
        Me.Labeling_cbSort.Items.Add(GetText("Area") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("Area") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("X") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("X") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("Y") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("Y") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("AxisLong") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("AxisLong") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("AxisShort") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("AxisShort") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("AxisRatio") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("AxisRatio") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("Width") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("Width") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("Height") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("Height") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("X1") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("X1") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("Y1") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("Y1") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("ContLength") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("ContLength") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("Circularity") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("Circularity") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestRect2Length1") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestRect2Length1") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestRect2Length2") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestRect2Length2") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestRect2Ratio") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestRect2Ratio") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("InnerCircleCol") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("InnerCircleCol") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("InnerCircleRow") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("InnerCircleRow") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("InnerCircleRadius") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("InnerCircleRadius") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestCircleCol") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestCircleCol") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestCircleRow") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestCircleRow") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestCircleRadius") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("SmallestCircleRadius") + spacer + GetText("Descending"))
        Me.Labeling_cbSort.Items.Add(GetText("ConnectAndHoles") + spacer + GetText("Ascending"))
        Me.Labeling_cbSort.Items.Add(GetText("ConnectAndHoles") + spacer + GetText("Descending"))


        '拡張
        Me.Labeling_cbExt1.Items.Clear()
        ' The three extension combos share one 18-item list: index 0 is None, followed by 17
        ' attributes. This is a subset of the sort attributes without SmallestRect2Ratio or the
        ' circle centre coordinates, so the indices differ from the sort list. InnerCircleRadius
        ' is 15 here but is sort attribute 17 (items 34 and 35).
        Me.Labeling_cbExt1.Items.Add(GetText("None"))
        Me.Labeling_cbExt1.Items.Add(GetText("Area"))
        Me.Labeling_cbExt1.Items.Add(GetText("X"))
        Me.Labeling_cbExt1.Items.Add(GetText("Y"))
        Me.Labeling_cbExt1.Items.Add(GetText("AxisLong"))
        Me.Labeling_cbExt1.Items.Add(GetText("AxisShort"))
        Me.Labeling_cbExt1.Items.Add(GetText("AxisRatio"))
        Me.Labeling_cbExt1.Items.Add(GetText("Width"))
        Me.Labeling_cbExt1.Items.Add(GetText("Height"))
        Me.Labeling_cbExt1.Items.Add(GetText("X1"))
        Me.Labeling_cbExt1.Items.Add(GetText("Y1"))
        Me.Labeling_cbExt1.Items.Add(GetText("ContLength"))
        Me.Labeling_cbExt1.Items.Add(GetText("Circularity"))
        Me.Labeling_cbExt1.Items.Add(GetText("SmallestRect2Length1"))
        Me.Labeling_cbExt1.Items.Add(GetText("SmallestRect2Length2"))
        Me.Labeling_cbExt1.Items.Add(GetText("InnerCircleRadius"))
        Me.Labeling_cbExt1.Items.Add(GetText("SmallestCircleRadius"))
        Me.Labeling_cbExt1.Items.Add(GetText("ConnectAndHoles"))

        ' Labeling_cbExt2 and Labeling_cbExt3 repeat Labeling_cbExt1 exactly, so an index names
        ' the same attribute in all three.
        Me.Labeling_cbExt2.Items.Clear()
        Me.Labeling_cbExt2.Items.Add(GetText("None"))
        Me.Labeling_cbExt2.Items.Add(GetText("Area"))
        Me.Labeling_cbExt2.Items.Add(GetText("X"))
        Me.Labeling_cbExt2.Items.Add(GetText("Y"))
        Me.Labeling_cbExt2.Items.Add(GetText("AxisLong"))
        Me.Labeling_cbExt2.Items.Add(GetText("AxisShort"))
        Me.Labeling_cbExt2.Items.Add(GetText("AxisRatio"))
        Me.Labeling_cbExt2.Items.Add(GetText("Width"))
        Me.Labeling_cbExt2.Items.Add(GetText("Height"))
        Me.Labeling_cbExt2.Items.Add(GetText("X1"))
        Me.Labeling_cbExt2.Items.Add(GetText("Y1"))
        Me.Labeling_cbExt2.Items.Add(GetText("ContLength"))
        Me.Labeling_cbExt2.Items.Add(GetText("Circularity"))
        Me.Labeling_cbExt2.Items.Add(GetText("SmallestRect2Length1"))
        Me.Labeling_cbExt2.Items.Add(GetText("SmallestRect2Length2"))
        Me.Labeling_cbExt2.Items.Add(GetText("InnerCircleRadius"))
        Me.Labeling_cbExt2.Items.Add(GetText("SmallestCircleRadius"))
        Me.Labeling_cbExt2.Items.Add(GetText("ConnectAndHoles"))

        Me.Labeling_cbExt3.Items.Clear()
        Me.Labeling_cbExt3.Items.Add(GetText("None"))
        Me.Labeling_cbExt3.Items.Add(GetText("Area"))
        Me.Labeling_cbExt3.Items.Add(GetText("X"))
        Me.Labeling_cbExt3.Items.Add(GetText("Y"))
        Me.Labeling_cbExt3.Items.Add(GetText("AxisLong"))
        Me.Labeling_cbExt3.Items.Add(GetText("AxisShort"))
        Me.Labeling_cbExt3.Items.Add(GetText("AxisRatio"))
        Me.Labeling_cbExt3.Items.Add(GetText("Width"))
        Me.Labeling_cbExt3.Items.Add(GetText("Height"))
        Me.Labeling_cbExt3.Items.Add(GetText("X1"))
        Me.Labeling_cbExt3.Items.Add(GetText("Y1"))
        Me.Labeling_cbExt3.Items.Add(GetText("ContLength"))
        Me.Labeling_cbExt3.Items.Add(GetText("Circularity"))
        Me.Labeling_cbExt3.Items.Add(GetText("SmallestRect2Length1"))
        Me.Labeling_cbExt3.Items.Add(GetText("SmallestRect2Length2"))
        Me.Labeling_cbExt3.Items.Add(GetText("InnerCircleRadius"))
        Me.Labeling_cbExt3.Items.Add(GetText("SmallestCircleRadius"))
        Me.Labeling_cbExt3.Items.Add(GetText("ConnectAndHoles"))


        '判定詳細
        Dim cmbTarget As ComboBox = Nothing
        ' Fills Labeling_cbExtValue1 to 3 in turn. The Select picks the combo for i, clears it,
        ' suspends its repaint with BeginUpdate and adds a first item whose key is built from i
        ' (ExtSameTest0, 1 or 2), so only item 0 differs between the three. Since i runs only 0 to
        ' 2, every pass assigns cmbTarget; a With on Nothing would throw NullReferenceException.
        For i As Integer = 0 To 2
            Select Case (i)
                Case 0
                    cmbTarget = Me.Labeling_cbExtValue1
                    cmbTarget.Items.Clear()
                    cmbTarget.BeginUpdate()
                    cmbTarget.Items.Add(GetText("ExtSameTest" + i.ToString))
                Case 1
                    cmbTarget = Me.Labeling_cbExtValue2
                    cmbTarget.Items.Clear()
                    cmbTarget.BeginUpdate()
                    cmbTarget.Items.Add(GetText("ExtSameTest" + i.ToString))
                Case 2
                    cmbTarget = Me.Labeling_cbExtValue3
                    cmbTarget.Items.Clear()
                    cmbTarget.BeginUpdate()
                    cmbTarget.Items.Add(GetText("ExtSameTest" + i.ToString))
            End Select

            ' The 17 test items follow the order of entries 1-17 in the Labeling_cbExt lists.
            ' Index k of at least 1 in Labeling_cbExtValueN therefore names the same attribute as
            ' index k in Labeling_cbExtN; for example, 12 is Circularity in both.
            With cmbTarget
                .Items.Add(GetText("AreaTest"))
                .Items.Add(GetText("XTest"))
                .Items.Add(GetText("YTest"))
                .Items.Add(GetText("AxisLongTest"))
                .Items.Add(GetText("AxisShortTest"))
                .Items.Add(GetText("AxisRatioTest"))
                .Items.Add(GetText("WidthTest"))
                .Items.Add(GetText("HeightTest"))
                .Items.Add(GetText("X1Test"))
                .Items.Add(GetText("Y1Test"))
                .Items.Add(GetText("ContLengthTest"))
                .Items.Add(GetText("CircularityTest"))
                .Items.Add(GetText("SmallestRect2Length1Test"))
                .Items.Add(GetText("SmallestRect2Length2Test"))
                .Items.Add(GetText("InnerCircleRadiusTest"))
                .Items.Add(GetText("SmallestCircleRadiusTest"))
                .Items.Add(GetText("ConnectAndHolesTest"))
                ' EndUpdate pairs with this pass's BeginUpdate so the combo repaints; without it
                ' the combo would stay suspended.
                .EndUpdate()
            End With
            ' Resetting the reference each pass means a pass whose Select assigned nothing would
            ' fail at the With instead of refilling the previous pass's combo.
            cmbTarget = Nothing
        Next
        '組み合わせ
        Me.Labeling_cbCond.Items.Clear()
        ' And is index 0 and Or is index 1.
        Me.Labeling_cbCond.Items.Add(GetText("And"))
        Me.Labeling_cbCond.Items.Add(GetText("Or"))
        '拡張出力
        Me.Labeling_cbOutput.Items.Clear()
        Me.Labeling_cbOutput.Items.Add(GetText("ExtractImage_Bin"))
        Me.Labeling_cbOutput.Items.Add(GetText("ExtractImage"))

        Me.cbOutputImage.Items.Clear()
        ' The four entries share the cbOutImage text followed by the digits 0-3, so each index
        ' equals its appended digit.
        Me.cbOutputImage.Items.Add(GetText("cbOutImage") + "0")
        Me.cbOutputImage.Items.Add(GetText("cbOutImage") + "1")
        Me.cbOutputImage.Items.Add(GetText("cbOutImage") + "2")
        Me.cbOutputImage.Items.Add(GetText("cbOutImage") + "3") '出力2追加に伴いソース追加

        ' DataIdent is set to the literal "destImageNo"; in this method it is the only combo given
        ' one.
        Me.cbOutputImage.DataIdent = "destImageNo"

        '欠陥抽出フィルタ種別
        Me.Defect_cmbFilterType.Items.Clear()
        ' The Defect order is White, Black, BlackWhite, while the Detector list starts Black,
        ' White. Index 0 therefore means White in Defect_cmbFilterType but Black in
        ' Detector_cmbFilterType.
        Me.Defect_cmbFilterType.Items.Add(GetText("White"))
        Me.Defect_cmbFilterType.Items.Add(GetText("Black"))
        Me.Defect_cmbFilterType.Items.Add(GetText("BlackWhite"))

        Me.Detector_cmbFilterType.Items.Clear()
        Me.Detector_cmbFilterType.Items.Add(GetText("Black"))
        Me.Detector_cmbFilterType.Items.Add(GetText("White"))


        ''１．フィルタ対象画像
        Dim target As Integer = 0

        ' target, targetKey and srcTitle are reused across unit passes, and srcTitle changes only
        ' for units that pass the filter.
        Dim targetKey As String = ""
        Dim srcTitle As String = ""
        Me.cbUnitImage.Items.Clear()
        Me.cbUnitImage2.Items.Clear()
        ' Both unit combos start with the NoneString entry at index 0; when unitNo is 0 the loop
        ' below does not run and that is their only item.
        Me.cbUnitImage.Items.Add(GetText("NoneString"))
        Me.cbUnitImage2.Items.Add(GetText("NoneString"))

        ' Visits unit numbers 0 to unitNo - 1, reading each unit's process mode and item
        ' identifier before deciding whether to list it.
        For i = 0 To (Me.unitNo - 1)
            target = GetUnitInfo(i, UnitInfoKind.ProcMode)
            targetKey = GetUnitItemIdent(i)

            ' A unit is listed if it is in measure or pre process mode and its identifier is not
            ' "MeasureImageSwitch", or if it is in auto-focus mode with identifier
            ' "FineMatchingAnalysisAI". Or and And evaluate all operands here. Because skipped
            ' units leave gaps, combo index is not unit number: with units 0-3 and unit 1 skipped,
            ' the items are None, 0, 2, 3, so index 1 is unit 0 and index 2 is unit 2. The unit
            ' number has to be read from the text before the dot.
            If (((target = UnitProcMode.MeasureProcMode) Or _
                (target = UnitProcMode.PreProcMode)) And (targetKey <> "MeasureImageSwitch")) Or (target = UnitProcMode.AutoFocusMode And targetKey = "FineMatchingAnalysisAI") Then

                srcTitle = GetUnitTitle(i)

                ' When GetDisableUnit returns 0, the item reads "number.title"; any other value
                ' adds a leading "*", so a disabled unit 3 titled T shows "*3.T". Both combos
                ' receive identical text, which keeps their items aligned index for index.
                If (DisableUnit.GetDisableUnit(i) = 0) Then
                    Me.cbUnitImage.Items.Add(i.ToString + "." + srcTitle)
                    Me.cbUnitImage2.Items.Add(i.ToString + "." + srcTitle)
                Else
                    Me.cbUnitImage.Items.Add("*" + i.ToString + "." + srcTitle)
                    Me.cbUnitImage2.Items.Add("*" + i.ToString + "." + srcTitle)
                End If

            End If
        Next

    End Sub

End Class
