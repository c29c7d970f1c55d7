' Manages the filter list part of the form: a list view with one row per filter plus one trailing
' empty row, buttons that insert, copy, paste, move and enable or disable filters, and
' drag-and-drop reordering with a marker line. Filter data lives in unit data: the code reads
' values such as "filterNum", "filterKind00" and "filterEnable00", and issues commands by writing
' "exeMoveFilter" or "exeCopyFilter" and then reading "filterResult" at once, where 0 counts as
' success. The selected row index is kept in nowFilterNo, which every handler reads and which sets
' the preview image's subNo. After each change the code calls RefleshFilterList before
' RefleshMoveBtnStatus, because the move buttons are enabled only when the list holds exactly
' filterNum + 1 rows. Dragging goes MouseDown, then MouseMove, then MouseUp into MoveFilter, and a
' timer cancels the drag when the cursor leaves the list.
Option Explicit On

Imports FZ_MacroUISupport

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '現在のフィルタ番号

    '設定フィルターの有無

    '=========================================================

    '画面の取り扱い処理

    '=========================================================

    Private Sub btnInsert_Click(sender As System.Object, e As System.EventArgs) Handles btnInsert.Click

        Dim retVal As DialogResult
        Dim SelFilter As SelectFilter

        ' A value of -1 means no row is selected, so there is no position to insert at.
        If nowFilterNo < 0 Then Return

        SelFilter = New SelectFilter(Me, nowFilterNo, bThFreDiv)

        imgMain.throughDisp = False
        refreshPanelFlg = False
        retVal = SelFilter.ShowDialog()
        ' Both OK and Cancel rebuild the list, because retSelsetFilter can report a failure either
        ' way. Its value is read from this form once the dialog returns, and OK and Cancel show
        ' different messages.
        If retVal = Windows.Forms.DialogResult.OK Then
            If retSelsetFilter <> 0 Then
                FZ_CustomControl.MessageDialog.Show(GetText("ErrorMessage0"))
            End If
            RefleshFilterList()
            RefleshMoveBtnStatus()
        End If
        If retVal = Windows.Forms.DialogResult.Cancel Then
            If retSelsetFilter <> 0 Then
                FZ_CustomControl.MessageDialog.Show(GetText("ErrorMessage2"))
            End If
            RefleshFilterList()
            RefleshMoveBtnStatus()
        End If

        refreshPanelFlg = True
        ' bThFreDiv decides whether live display resumes. Only when it is off is the image redrawn
        ' by hand.
        If bThFreDiv Then
            imgMain.throughDisp = True
        Else
            imgMain.throughDisp = False

            imgMain.Refresh()
        End If
        ' The pending copy source is dropped because inserting a filter can shift the index that
        ' was stored.
        copyFilterNo = -1
        btnPast.Enabled = False

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        SelFilter.Dispose()
    End Sub

    Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click
        If nowFilterNo < 0 Then Return

        ' Copy only records the source index. The actual copy happens in btnPast_Click, which this
        ' line enables.
        copyFilterNo = nowFilterNo
        btnPast.Enabled = True
    End Sub

    Private Sub btnPast_Click(sender As System.Object, e As System.EventArgs) Handles btnPast.Click

        Dim retVal As Integer

        ' The command value is "source:destination". For example, copying filter 2 onto the
        ' selected row 5 sends "2:5".
        SetUnitData("exeCopyFilter", copyFilterNo.ToString & ":" & nowFilterNo.ToString)
        retVal = CInt(get_UnitDataN("filterResult"))
        If retVal <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("ErrorMessage0"))
        End If
        ' The list is rebuilt even when the command fails, so that it shows whatever the unit data
        ' now holds.
        RefleshFilterList()
        RefleshMoveBtnStatus()
        btnPast.Enabled = False

    End Sub

    Private Sub btnFilterMoveUp_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterMoveUp.Click

        Dim nowNo As Integer
        Dim filterNum As Integer
        Dim retVal As Integer

        nowNo = nowFilterNo

        filterNum = CInt(get_UnitDataN("filterNum"))

        ' Row 0 cannot move up, rows at filterNum or above are the trailing empty row, and at
        ' least two filters are needed. With filterNum 3 and nowNo 2, this sends "2:1".
        If nowNo <= 0 Or nowNo >= filterNum Or filterNum <= 1 Then Return

        SetUnitData("exeMoveFilter", nowNo.ToString & ":" & (nowNo - 1).ToString)
        retVal = CInt(get_UnitDataN("filterResult"))
        If retVal <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("ErrorMessage2"))
            Return
        End If
        ' The selection follows the moved filter, so the next move acts on the same filter.
        nowFilterNo = nowNo - 1
        btnPast.Enabled = False
        RefleshFilterList()
        RefleshMoveBtnStatus()
        ' The preview shows the selected filter's image. Its subNo is the base plus one
        ' SUBNO_COMMON step per index, so index 2 gives SUBNO_ORIGINAL_FILTERIMAGE + 2 *
        ' SUBNO_COMMON.
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
        imgMain.Refresh()
    End Sub

    Private Sub btnFilterMoveDown_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterMoveDown.Click

        Dim nowNo As Integer
        Dim filterNum As Integer
        Dim retVal As Integer

        nowNo = nowFilterNo

        filterNum = CInt(get_UnitDataN("filterNum"))

        ' The last real filter, at filterNum - 1, cannot move down. With filterNum 3, only indices
        ' 0 and 1 pass.
        If nowNo < 0 Or nowNo >= filterNum - 1 Or filterNum <= 1 Then Return

        SetUnitData("exeMoveFilter", nowNo.ToString & ":" & (nowNo + 1).ToString)
        retVal = CInt(get_UnitDataN("filterResult"))
        If retVal <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("ErrorMessage2"))
            Return
        End If
        nowFilterNo = nowNo + 1
        btnPast.Enabled = False
        RefleshFilterList()
        RefleshMoveBtnStatus()
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
        imgMain.Refresh()

    End Sub

    Private Sub btnFilterDisable_Click(sender As System.Object, e As System.EventArgs) Handles btnFilterDisable.Click
        Dim filterNum As Integer
        Dim nowNo As Integer

        filterNum = CInt(get_UnitDataN("filterNum"))
        nowNo = nowFilterNo
        If nowNo < 0 Or nowNo >= filterNum Then Return

        ' If the list is out of step with the unit data (filterNum rows plus the trailing row),
        ' the index cannot be trusted.
        If listFilter.Items.Count <> filterNum + 1 Then
            Return
        End If

        ' This toggles the flag between 0 and 1 only; any other stored value is left as it is. The
        ' key uses two digits, for example "filterEnable03". The order does not change, so the
        ' move buttons are not refreshed.
        If get_UnitDataN("filterEnable" + nowNo.ToString("00")) = 0 Then
            set_UnitDataN("filterEnable" + nowNo.ToString("00"), 1)
        ElseIf get_UnitDataN("filterEnable" + nowNo.ToString("00")) = 1 Then
            set_UnitDataN("filterEnable" + nowNo.ToString("00"), 0)
        End If
        btnPast.Enabled = False
        RefleshFilterList()
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Enables the move buttons from nowFilterNo. At -1 (nothing selected) or filterNum (the
    ''' trailing row), both are off. Index 0 cannot go up, and filterNum - 1 cannot go down. With
    ''' one filter at index 0, both are off.
    ''' </summary>
    Private Sub RefleshMoveBtnStatus()
        Dim flgDown As Boolean
        Dim filterNum As Integer

        filterNum = CInt(get_UnitDataN("filterNum"))

        ' A list that does not hold filterNum + 1 rows means it has not been rebuilt since the
        ' data changed.
        If listFilter.Items.Count <> filterNum + 1 Then
            btnFilterMoveUp.Enabled = False
            btnFilterMoveDown.Enabled = False
            Return
        End If

        If nowFilterNo < -1 Or nowFilterNo > filterNum Then
            btnFilterMoveUp.Enabled = False
            btnFilterMoveDown.Enabled = False
            Return
        End If

        Dim flgUp As Boolean
        flgUp = True
        flgDown = True

        If nowFilterNo = -1 Then
            flgUp = False
            flgDown = False
        End If
        If nowFilterNo = 0 Then flgUp = False
        If nowFilterNo = filterNum - 1 Then flgDown = False
        If nowFilterNo = filterNum Then
            flgUp = False
            flgDown = False
        End If

        btnFilterMoveUp.Enabled = flgUp
        btnFilterMoveDown.Enabled = flgDown

    End Sub

    Private Sub listFilter_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles listFilter.MouseDown

        ' Only a left-button press starts a drag. The cursor Y is saved as the start for
        ' PosToSubItemNo.
        If e.Button <> MouseButtons.Left Then Return

        ' CalHeight reads the first row's bounds. The list is never empty after RefleshFilterList,
        ' because that method always adds the trailing row.
        CalHeight()
        Me.timer_MousePosMonitor.Enabled = True
        mouseDownPosY = e.Y

        isDrawMoveLine = True
        DrawMoveLine(mouseDownPosY)

    End Sub

    Private Sub listFilter_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles listFilter.MouseUp

        If e.Button <> MouseButtons.Left Then Return
        ' A release counts only if a drag is in progress and the timer has not cancelled it.
        If isDrawMoveLine = False Then Return
        If Me.timer_MousePosMonitor.Enabled = False Then
            Return
        End If

        timer_MousePosMonitor.Enabled = False
        isDrawMoveLine = False

        ' The release Y is the end point used by PosToSubItemNo.
        mouseUpPosY = e.Y
        pbMoveLine.Visible = False

        MoveFilter()

    End Sub

    ''' <summary>
    ''' The marker line lies over the list, so a release on it arrives here instead. mouseUpPosY is
    ''' not updated here, so the last MouseMove position is used.
    ''' </summary>
    Private Sub pbMoveLine_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pbMoveLine.MouseUp

        If e.Button <> MouseButtons.Left Then Return
        If isDrawMoveLine = False Then Return
        If Me.timer_MousePosMonitor.Enabled = False Then
            Return
        End If

        timer_MousePosMonitor.Enabled = False
        isDrawMoveLine = False
        pbMoveLine.Visible = False

        MoveFilter()

    End Sub

    ''' <summary>
    ''' Applies the drag offset to the selected filter. The target may range from 0 up to and
    ''' including filterNum, and a zero offset does nothing. On success the selection moves to the
    ''' target and the list and preview are refreshed.
    ''' </summary>
    Private Sub MoveFilter()
        Dim subItem As Integer
        Dim nowNo As Integer
        Dim newNo As Integer
        Dim filterNum As Integer
        Dim retVal As Integer

        subItem = PosToSubItemNo()

        nowNo = Me.nowFilterNo
        newNo = nowNo + subItem
        filterNum = CInt(get_UnitDataN("filterNum"))
        ' VB's Or evaluates every operand; none of them has side effects here.
        If nowNo = newNo Or nowNo < 0 Or nowNo >= filterNum _
           Or newNo < 0 Or newNo > filterNum _
           Or filterNum <= 1 Then Return

        SetUnitData("exeMoveFilter", nowNo.ToString & ":" & newNo.ToString)
        retVal = CInt(get_UnitDataN("filterResult"))
        If retVal <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("ErrorMessage2"))
            Return
        End If
        Me.nowFilterNo = newNo
        btnPast.Enabled = False
        RefleshFilterList()
        RefleshMoveBtnStatus()
        imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
        imgMain.Refresh()
    End Sub

    Private Sub listFilter_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles listFilter.MouseMove

        If e.Button <> MouseButtons.Left Then Return
        ' The release position is updated as the cursor moves, so the marker line tracks it and
        ' MouseUp over the line still has a current end point.
        If isDrawMoveLine = False Then Return

        mouseUpPosY = e.Y

        DrawMoveLine(mouseUpPosY)
    End Sub

    ''' <summary>
    ''' Turns the press and release Y values into a row offset. Row k spans from listHeadHeight - 1
    ''' + k * listItemHeight. Dropping moves the row to just before the row under the cursor, so a
    ''' downward move loses one.
    ''' </summary>
    Private Function PosToSubItemNo() As Integer
        Dim stIdx As Integer
        Dim edIdx As Integer
        Dim subItem As Integer = 0
        Dim filterNum As Integer

        filterNum = CInt(get_UnitDataN("filterNum"))

        ' Positions outside the filter rows and the trailing row give offset 0, which MoveFilter
        ' treats as no move.
        If mouseDownPosY < 0 Or mouseDownPosY > (filterNum + 1) * listItemHeight + listHeadHeight _
            Or mouseUpPosY < 0 Or mouseUpPosY > (filterNum + 1) * listItemHeight + listHeadHeight Then
            pbMoveLine.Visible = False
            Return 0
        End If

        ' Example: with listHeadHeight 25 and listItemHeight 20, a press at y 50 gives Int(26/20)
        ' = 1. A release at y 110 gives Int(86/20) = 4. The offset is 3, less one, so 2: row 1
        ' moves to index 3, before the old row 4.
        stIdx = Int((mouseDownPosY - listHeadHeight + 1) / listItemHeight)
        edIdx = Int((mouseUpPosY - listHeadHeight + 1) / listItemHeight)
        subItem = edIdx - stIdx
        If subItem > 0 Then
            subItem -= 1
        End If
        Return subItem
    End Function

    ''' <summary>
    ''' Draws a 2-pixel line at the top edge of the row under pY, using the same row formula as
    ''' PosToSubItemNo. The line is hidden outside rows 0 to filterNum.
    ''' </summary>
    Private Sub DrawMoveLine(Optional ByVal pY As Integer = -1)
        Dim elmtIdx As Integer
        If isDrawMoveLine = False Then
            pbMoveLine.Visible = False
            Return
        End If

        pbMoveLine.Size = New Size(listFilter.Size.Width - 4, 2)
        Dim filterNum As Integer
        filterNum = CInt(get_UnitDataN("filterNum"))

        elmtIdx = Int((pY - listHeadHeight + 1) / listItemHeight)

        If elmtIdx < 0 Then
            pbMoveLine.Visible = False
            Return
        End If
        If elmtIdx > filterNum Then
            pbMoveLine.Visible = False
            Return
        End If

        ' The list's own Location is added, so the line is placed in the coordinates of the list's
        ' container rather than the list itself.
        pbMoveLine.Location = New Point(listFilter.Location.X + 2, _
                                        listFilter.Location.Y + _
                                        listHeadHeight - 1 + _
                                        elmtIdx * listItemHeight)
        pbMoveLine.Visible = True
    End Sub

    ''' <summary>
    ''' Sets the header and row heights used by the drag math. Both come from the first row's height
    ''' plus fixed offsets.
    ''' </summary>
    Private Sub CalHeight()

        '１行目の情報取得
        Dim r As Rectangle = listFilter.Items(0).Bounds

        Dim height As Integer = r.Height

        'ヘッダー高さ
        listHeadHeight = height + LIST_HEAD_HEIGHT_OFFSET

        'アイテム高さ
        listItemHeight = height + LIST_ITEM_HEIGHT_OFFSET
    End Sub

    Private Sub timer_MousePosMonitor_Tick(sender As System.Object, e As System.EventArgs) Handles timer_MousePosMonitor.Tick
        Dim filterNum As Integer

        filterNum = CInt(get_UnitDataN("filterNum"))
        ' The selection is on the trailing row, which cannot be dragged, so the drag is cancelled.
        ' Resetting mouseDownPosY to -1 makes PosToSubItemNo return 0.
        If filterNum = Me.nowFilterNo Then
            Me.timer_MousePosMonitor.Enabled = False
            isDrawMoveLine = False
            pbMoveLine.Visible = False
            mouseDownPosY = -1
        End If
        ' The drag is also cancelled as soon as the cursor leaves the list's client area.
        If GetClientContainState(listFilter) = False Then
            Me.timer_MousePosMonitor.Enabled = False
            isDrawMoveLine = False
            pbMoveLine.Visible = False
            mouseDownPosY = -1
        End If

    End Sub

    Private Function GetClientContainState(ctrl As Control) As Boolean
        Dim posNow As Point
        Dim posNowCtrl As Point
        Dim RectC As Rectangle
        RectC = ctrl.ClientRectangle
        ' MousePosition is in screen coordinates, so it is converted to client coordinates before
        ' the test.
        posNow = MousePosition
        posNowCtrl = ctrl.PointToClient(posNow)
        Return RectC.Contains(posNowCtrl)
    End Function

    ''' <summary>
    ''' Rebuilds every row from unit data, then sets the button states, adds the trailing row, fills
    ''' the three output combos, restores the selection and colours any cells that are bound to
    ''' variables.
    ''' </summary>
    Private Sub RefleshFilterList()
        Dim addItem As ListViewItem
        Dim filterNum As Integer
        Dim i As Integer
        Dim elmtIdx As Integer
        listFilter.Items.Clear()

        filterNum = CInt(get_UnitDataN("filterNum"))
        For i = 0 To filterNum - 1
            addItem = New ListViewItem(i.ToString)
            addItem.SubItems.Add(GetText(FilterInfo(CInt(get_UnitDataN("filterKind" & i.ToString("00"))), 1)))
            ' A flag of 1 shows ON; any other value shows OFF.
            addItem.SubItems.Add(IIf(get_UnitDataN("filterEnable" + i.ToString("00")) = 1, GetText("FilterEnableON"), GetText("FilterEnableOFF")))

            listFilter.Items.Add(addItem)

        Next
        ' MaxFilterNum caps how many filters there can be. At the cap, Add, Copy and Insert are
        ' all disabled.
        If filterNum >= MaxFilterNum Then
            btnAdd.Enabled = False
        Else
            btnAdd.Enabled = True
        End If
        If filterNum >= MaxFilterNum Or nowFilterNo = -1 Or nowFilterNo = filterNum Then
            btnCopy.Enabled = False
        Else
            btnCopy.Enabled = True
        End If
        If filterNum >= MaxFilterNum Or nowFilterNo = -1 Then
            btnInsert.Enabled = False
        Else
            btnInsert.Enabled = True
        End If

        ' A filter kind of 0 has nothing to edit, so Edit is disabled.
        If get_UnitDataN("filterKind" + nowFilterNo.ToString("00")) = 0 Or nowFilterNo = -1 Then
            btnEdit.Enabled = False
        Else
            btnEdit.Enabled = True
        End If

        If nowFilterNo = -1 Or nowFilterNo = filterNum Then
            btnClear.Enabled = False
        Else
            btnClear.Enabled = True
        End If

        ' --- 最終行はコピーボタンのみ有効にする ---
        addItem = New ListViewItem(filterNum.ToString)
        addItem.SubItems.Add("")
        listFilter.Items.Add(addItem)

        cmbOutImage1.Items.Clear()
        cmbOutImage2.Items.Clear()
        cmbOutImage3.Items.Clear()
        ' Each combo lists "index.name", taken from the rows just built. With no filters, each
        ' gets a single "none" entry.
        If filterNum > 0 Then
            For elmtIdx = 0 To filterNum - 1
                cmbOutImage1.Items.Add(listFilter.Items(elmtIdx).SubItems(0).Text + _
                                       "." + listFilter.Items(elmtIdx).SubItems(1).Text)
                cmbOutImage2.Items.Add(listFilter.Items(elmtIdx).SubItems(0).Text + _
                                       "." + listFilter.Items(elmtIdx).SubItems(1).Text)
                cmbOutImage3.Items.Add(listFilter.Items(elmtIdx).SubItems(0).Text + _
                                       "." + listFilter.Items(elmtIdx).SubItems(1).Text)
            Next elmtIdx
        Else
            cmbOutImage1.Items.Add(GetText("NoneString"))
            cmbOutImage2.Items.Add(GetText("NoneString"))
            cmbOutImage3.Items.Add(GetText("NoneString"))
        End If

        ' A stored output number is applied only if it is a valid index for the combo. With no
        ' filters, only 0 is valid, and it selects the "none" entry.
        If get_UnitDataN("imageOutNo1") >= 0 And _
           get_UnitDataN("imageOutNo1") < cmbOutImage1.Items.Count Then
            cmbOutImage1.SelectedIndex = CInt(get_UnitDataN("imageOutNo1"))
        End If

        If get_UnitDataN("imageOutNo2") >= 0 And _
           get_UnitDataN("imageOutNo2") < cmbOutImage2.Items.Count Then
            cmbOutImage2.SelectedIndex = CInt(get_UnitDataN("imageOutNo2"))
        End If

        If get_UnitDataN("imageOutNo3") >= 0 And _
           get_UnitDataN("imageOutNo3") < cmbOutImage3.Items.Count Then
            cmbOutImage3.SelectedIndex = CInt(get_UnitDataN("imageOutNo3"))
        End If

        listFilter.Focus()

        ' Only real filter rows are selected here, never the trailing row. Setting Selected can
        ' raise listFilter_SelectedIndexChanged.
        For elmtIdx = 0 To filterNum - 1
            If elmtIdx = nowFilterNo Then
                listFilter.Items(elmtIdx).Selected = True
                listFilter.Items(elmtIdx).Focused = True
            Else
                listFilter.Items(elmtIdx).Selected = False
                listFilter.Items(elmtIdx).Focused = False
            End If
        Next elmtIdx

        For elmtIdx = 0 To filterNum - 1
            If isVariableSet("filterKind" + elmtIdx.ToString("00")) = True Then
                ' Cell colours show only when UseItemStyleForSubItems is False. Cyan marks a kind
                ' or enable cell that is bound to a variable.
                listFilter.Items(elmtIdx).UseItemStyleForSubItems = False
                listFilter.Items(elmtIdx).SubItems(1).BackColor = Color.Cyan
            Else
                listFilter.Items(elmtIdx).UseItemStyleForSubItems = False
                listFilter.Items(elmtIdx).SubItems(1).BackColor = Color.Transparent
            End If

            If isVariableSet("filterEnable" + elmtIdx.ToString("00")) = True Then
                listFilter.Items(elmtIdx).UseItemStyleForSubItems = False
                listFilter.Items(elmtIdx).SubItems(2).BackColor = Color.Cyan
            Else
                listFilter.Items(elmtIdx).UseItemStyleForSubItems = False
                listFilter.Items(elmtIdx).SubItems(2).BackColor = Color.Transparent
            End If

            ' When the unit is not fully editable, the row-wide gold style takes over and hides
            ' the cyan cell colours.
            If Not isEditableParam("allEditable") Then
                listFilter.Items(elmtIdx).UseItemStyleForSubItems = True
                listFilter.Items(elmtIdx).BackColor = Color.Gold
            End If
        Next elmtIdx

    End Sub

    Private Sub listFilter_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles listFilter.SelectedIndexChanged

        Dim maxNo As Integer
        maxNo = CInt(get_UnitDataN("filterNum"))

        If listFilter.SelectedIndices.Count > 0 Then
            ' When the selection is empty, nowFilterNo keeps its old value and only the move
            ' buttons and preview are refreshed.
            nowFilterNo = listFilter.SelectedIndices(0)
            If maxNo >= MaxFilterNum Then
                btnInsert.Enabled = False
                btnCopy.Enabled = False
                btnPast.Enabled = False
            Else
                btnInsert.Enabled = True
                btnCopy.Enabled = True
            End If
            ' maxNo is the trailing row, so Clear, Copy, Edit and Disable are all turned off
            ' there.
            If nowFilterNo = maxNo Then
                btnClear.Enabled = False
                btnCopy.Enabled = False
            Else
                btnClear.Enabled = True
            End If
            If nowFilterNo = maxNo _
                Or get_UnitDataN("filterKind" + nowFilterNo.ToString("00")) = 0 Then
                btnEdit.Enabled = False
            Else
                btnEdit.Enabled = True
            End If
            If nowFilterNo = maxNo Then
                btnFilterDisable.Enabled = False
            Else
                btnFilterDisable.Enabled = True
            End If
        End If
        RefleshMoveBtnStatus()

        ' The preview follows the selection only while the first tab is showing.
        If tcNormal.SelectedIndex = 0 Then
            imgMain.subNo = SUBNO_ORIGINAL_FILTERIMAGE + nowFilterNo * SUBNO_COMMON
        End If
        ' The buttons carry the selected filter's key, for example "filterSetting03" for index 3.
        btnAdd.DataIdent = "filterSetting" + nowFilterNo.ToString("00")
        btnInsert.DataIdent = "filterSetting" + nowFilterNo.ToString("00")
        btnEdit.DataIdent = "filterSetting" + nowFilterNo.ToString("00")
        btnClear.DataIdent = "filterSetting" + nowFilterNo.ToString("00")
        btnCopy.DataIdent = "filterSetting" + nowFilterNo.ToString("00")
        btnPast.DataIdent = "filterSetting" + nowFilterNo.ToString("00")

        imgMain.Refresh()
    End Sub

    Private Sub cmbTargetImage_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbTargetImage.SelectedIndexChanged

        ' Index 2 turns on unit-image selection and index 3 turns on filter-image selection. Every
        ' other index turns both off.
        If cmbTargetImage.SelectedIndex = 2 Then
            cbUnitImage.Enabled = True
            vsTargetUnit.Enabled = True
            cmbFilterImage.Enabled = False
        ElseIf cmbTargetImage.SelectedIndex = 3 Then
            cbUnitImage.Enabled = False
            vsTargetUnit.Enabled = False
            cmbFilterImage.Enabled = True
        Else
            cbUnitImage.Enabled = False
            vsTargetUnit.Enabled = False
            cmbFilterImage.Enabled = False
        End If
        RefreshPanel()

    End Sub

    ''' <summary>
    ''' Same rule as the first target combo, but the panel is not refreshed here.
    ''' </summary>
    Private Sub cmbTargetImage2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbTargetImage2.SelectedIndexChanged

        If cmbTargetImage2.SelectedIndex = 2 Then
            cbUnitImage2.Enabled = True
            vsTargetUnit2.Enabled = True
            cmbFilterImage2.Enabled = False
        ElseIf cmbTargetImage2.SelectedIndex = 3 Then
            cbUnitImage2.Enabled = False
            vsTargetUnit2.Enabled = False
            cmbFilterImage2.Enabled = True
        Else
            cbUnitImage2.Enabled = False
            vsTargetUnit2.Enabled = False
            cmbFilterImage2.Enabled = False
        End If
    End Sub

    Private Sub cmbFilterImage_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbFilterImage.SelectedIndexChanged
        ' The stored value is the index minus one, so the first entry stores -1 and entry 1 stores
        ' filter 0.
        set_UnitDataN(cmbFilterImage.DataIdent, cmbFilterImage.SelectedIndex - 1)
        RefreshPanel()
        imgMain.Refresh()
    End Sub

    Private Sub cmbFilterImage2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbFilterImage2.SelectedIndexChanged
        set_UnitDataN(cmbFilterImage2.DataIdent, cmbFilterImage2.SelectedIndex - 1)
        imgMain.Refresh()
    End Sub

    Private Sub cbUnitImage_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbUnitImage.SelectedIndexChanged
        Dim num As Integer
        Dim st As Integer = 0


        num = cbUnitImage.SelectedIndex

        ' Entry 0, or no selection, stores -1.
        If num <= 0 Then
            set_UnitDataN(cbUnitImage.DataIdent, -1)
        Else
            Dim line As String
            Dim unitNo As Integer
            line = cbUnitImage.Items(num)

            If line.Substring(0, 1) <> "*" Then
                st = 0
            Else
                st = 1
            End If
            ' The unit number is the text before the first ".", skipping a leading "*". For
            ' example, "*12.xxx" gives st 1 and Substring(1, 2), which is 12. Text without a "."
            ' or with a non-numeric prefix makes this call throw.
            unitNo = Integer.Parse(line.Substring(st, line.IndexOf(".") - st))
            set_UnitDataN(cbUnitImage.DataIdent, unitNo)
        End If

        RefreshPanel()
    End Sub

    Private Sub cbUnitImage2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbUnitImage2.SelectedIndexChanged
        Dim num As Integer
        Dim st As Integer = 0


        num = cbUnitImage2.SelectedIndex

        If num <= 0 Then
            set_UnitDataN(cbUnitImage2.DataIdent, -1)
        Else
            Dim line As String
            Dim unitNo As Integer
            line = cbUnitImage2.Items(num)

            If line.Substring(0, 1) <> "*" Then
                st = 0
            Else
                st = 1
            End If
            ' Same parsing as cbUnitImage: "5.xxx" gives 5, and "*12.xxx" gives 12.
            unitNo = Integer.Parse(line.Substring(st, line.IndexOf(".") - st))
            set_UnitDataN(cbUnitImage2.DataIdent, unitNo)
        End If

        RefreshPanel()
    End Sub

    ''' <summary>
    ''' Both target-unit controls share this handler, and either one only refreshes the panel.
    ''' </summary>
    Private Sub vsTargetUnit_ValueChanged(sender As Object, e As System.EventArgs) Handles vsTargetUnit.ValueChanged, vsTargetUnit2.ValueChanged
        RefreshPanel()
    End Sub

End Class
