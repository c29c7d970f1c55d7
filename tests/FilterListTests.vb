Imports FZ_CustomControl
Imports FilterAdvancedUI.Tests.HostSession

''' <summary>The filter-list buttons, the SelectFilter dialog and the window's OK, Cancel and F5.</summary>
Public Class FilterListTests

    ''' <summary>Picks a kind in SelectFilter once it shows, then presses button.</summary>
    Private Shared Sub PickKind(ByVal kind As String, ByVal button As String)
        WhenShown("SelectFilter",
            Sub(dialog)
                ' First throws if no row of the list has exactly this text, so a misspelt kind
                ' fails the test inside the dialog handler instead of picking nothing.
                Dim list As ListView = Find(Of ListView)(dialog, "listType")
                list.Focus()
                Dim item As ListViewItem = list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = kind)
                ' Both Focused and Selected are set on the item, after the list has taken focus,
                ' so the dialog finds the kind whichever of the two it reads.
                item.Focused = True
                item.Selected = True
                Click(dialog, button)
            End Sub)
    End Sub

    Private Shared Sub Answer(ByVal button As String)
        ' The handler is registered before the click that brings up the message, as with PickKind;
        ' btnCancel keeps the filter and btnOK goes ahead with the removal.
        WhenShown("MessageDialog", Sub(dialog) Click(dialog, button))
    End Sub

    <Fact>
    Public Sub AddPutsThePickedKindAtTheEndSwitchedOn()
        Dim rows As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                ' The pick is registered before btnAdd is clicked, so the handler is already
                ' waiting when SelectFilter appears from that click.
                PickKind("Erosion", "btnOK")
                Click(form, "btnAdd")
                rows = ListRows(form)
            End Sub)
        ' Rows read index|kind|enable state. The default scene holds Median (on) and Binary (off),
        ' the picked Erosion is appended switched on, and the list ends with one empty numbered
        ' row.
        Assert.Equal({"0|Median|FilterEnableON", "1|Binary|FilterEnableOFF", "2|Erosion|FilterEnableON", "3|"}, rows)
    End Sub

    <Fact>
    Public Sub CancelInSelectFilterTakesThePickedKindOutAgain()
        Dim rows As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                PickKind("Erosion", "btnCancel")
                Click(form, "btnAdd")
                rows = ListRows(form)
            End Sub)
        Assert.Equal({"0|Median|FilterEnableON", "1|Binary|FilterEnableOFF", "2|"}, rows)
        ' After Cancel the unit data still counts two filters, not just the list.
        Assert.Equal(2, Number("filterNum"))
    End Sub

    <Fact>
    Public Sub InsertPutsTheKindBeforeTheSelectedFilter()
        Dim rows As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                SelectRow(form, 1)
                PickKind("Dilate", "btnOK")
                Click(form, "btnInsert")
                rows = ListRows(form)
            End Sub)
        ' With row 1 selected, Dilate takes index 1 and Binary moves down to 2.
        Assert.Equal({"0|Median|FilterEnableON", "1|Dilate|FilterEnableON", "2|Binary|FilterEnableOFF", "3|"}, rows)
        ' Binary's keys are renumbered from 01 to 02 together with their values, so its lower
        ' bound of 128 is found under the new prefix and no key is left under the old one.
        Assert.Equal(128, Number("02_Binary_lower"))
        Assert.Equal(0, Number("targetNo02"))
        Assert.False(Data.ContainsKey("01_Binary_lower"))
    End Sub

    <Fact>
    Public Sub ClearRemovesTheSelectedFilterOnlyAfterOK()
        Dim kept As String() = Nothing
        Dim cleared As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                SelectRow(form, 0)
                ' The first Clear is answered with Cancel and the second with OK, so one session
                ' shows that only OK removes the row.
                Answer("btnCancel")
                Click(form, "btnClear")
                kept = ListRows(form)
                SelectRow(form, 0)
                Answer("btnOK")
                Click(form, "btnClear")
                cleared = ListRows(form)
            End Sub)
        Assert.Equal({"0|Median|FilterEnableON", "1|Binary|FilterEnableOFF", "2|"}, kept)
        Assert.Equal({"0|Binary|FilterEnableOFF", "1|"}, cleared)
        ' Removing row 0 shifts Binary up to 00, and its parameters come with it.
        Assert.Equal(128, Number("00_Binary_lower"))
    End Sub

    <Fact>
    Public Sub PasteInsertsACopyWithItsParametersAtTheSelectedRow()
        Dim rows As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                SelectRow(form, 0)
                Click(form, "btnCopy")
                SelectRow(form, 1)
                ' Copy takes row 0 (Median) and paste goes in at the selected row 1, so the copy
                ' lands between Median and Binary.
                Click(form, "btnPast")
                rows = ListRows(form)
            End Sub)
        Assert.Equal({"0|Median|FilterEnableON", "1|Median|FilterEnableON", "2|Binary|FilterEnableOFF", "3|"}, rows)
        ' The pasted Median carries the copied count of 2 under its new number 01, while Binary is
        ' pushed on to 02.
        Assert.Equal(2, Number("01_Median_count"))
        Assert.Equal(128, Number("02_Binary_lower"))
    End Sub

    <Fact>
    Public Sub MoveButtonsMoveTheFilterWithItsParametersAndTheSelection()
        Dim down As String() = Nothing
        Dim selected As Integer
        Dim up As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                SelectRow(form, 0)
                Click(form, "btnFilterMoveDown")
                down = ListRows(form)
                selected = Find(Of ListView)(form, "listFilter").SelectedIndices(0)
                Click(form, "btnFilterMoveUp")
                up = ListRows(form)
            End Sub)
        Assert.Equal({"0|Binary|FilterEnableOFF", "1|Median|FilterEnableON", "2|"}, down)
        ' The selection follows the moved filter from row 0 to row 1.
        Assert.Equal(1, selected)
        Assert.Equal({"0|Median|FilterEnableON", "1|Binary|FilterEnableOFF", "2|"}, up)
        ' After moving down and back up, Median's count is found under 00 again.
        Assert.Equal(2, Number("00_Median_count"))
    End Sub

    <Fact>
    Public Sub DraggingARowMovesItToWhereItIsDroppedAndDropsAPendingCopy()
        Dim rows As String() = Nothing
        ' Starts as True so the assertion fails if the handler never gets to read the button.
        Dim pasteEnabled As Boolean = True
        Call New HostSession().Run(
            Sub(form)
                Dim list As ListView = Find(Of ListView)(form, "listFilter")
                SelectRow(form, 0)
                Click(form, "btnCopy")
                Dim h As Integer = list.Items(0).Bounds.Height
                ' Gives the y of the middle of a row below a top band of one row height plus 8
                ' pixels. With h = 17, row 0 gives 17 + 8 + 0 + 8 = 33 and row 2 gives 17 + 8 + 34
                ' + 8 = 67.
                Dim rowY As Func(Of Integer, Integer) = Function(row) h + 8 + row * h + h \ 2
                Raise(list, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, rowY(0), 0))
                ' Row 2 is the empty row after the last filter, so dropping Median there puts it
                ' behind Binary.
                Raise(list, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 20, rowY(2), 0))
                Raise(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 20, rowY(2), 0))
                rows = ListRows(form)
                pasteEnabled = Find(Of ImageButton)(form, "btnPast").Enabled
            End Sub)
        Assert.Equal({"0|Binary|FilterEnableOFF", "1|Median|FilterEnableON", "2|"}, rows)
        ' The copied number named the filter before the move, so paste is off again.
        Assert.False(pasteEnabled)
        Assert.Equal(128, Number("00_Binary_lower"))
    End Sub

    <Fact>
    Public Sub MovingPastEitherEndChangesNothing()
        Dim rows As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                SelectRow(form, 0)
                ' Row 0 cannot go up and row 1 is the last filter, so it cannot go down; the order
                ' must come out as it went in.
                Click(form, "btnFilterMoveUp")
                SelectRow(form, 1)
                Click(form, "btnFilterMoveDown")
                rows = ListRows(form)
            End Sub)
        Assert.Equal({"0|Median|FilterEnableON", "1|Binary|FilterEnableOFF", "2|"}, rows)
    End Sub

    <Fact>
    Public Sub EnableButtonTogglesTheSelectedFilter()
        Dim rows As String() = Nothing
        Call New HostSession().Run(
            Sub(form)
                SelectRow(form, 1)
                Click(form, "btnFilterDisable")
                rows = ListRows(form)
            End Sub)
        Assert.Equal("1|Binary|FilterEnableON", rows(1))
        ' Binary starts switched off, so one press turns it on, both in the list and as
        ' filterEnable01 = 1.
        Assert.Equal(1, Number("filterEnable01"))
    End Sub

    <Fact>
    Public Sub TheSixteenthFilterIsTheLast()
        Dim more As New Text.StringBuilder("filterNum=15" & vbLf)
        ' Filters 02 to 14 are 13 more, which with the two default filters makes the 15 that
        ' filterNum states, so one Add reaches 16.
        For no As Integer = 2 To 14
            more.Append("filterKind" & no.ToString("00") & "=1" & vbLf)
        Next
        ' Starts as True so the assertion fails if the handler never gets to read the button.
        Dim addEnabled As Boolean = True
        Dim refused As Integer
        Call New HostSession(more.ToString()).Run(
            Sub(form)
                PickKind("Erosion", "btnOK")
                Click(form, "btnAdd")
                addEnabled = Find(Of ImageButton)(form, "btnAdd").Enabled
                ' The insert command is sent straight to the unit data, passing by the disabled
                ' button, to check that a seventeenth filter is refused there too.
                refused = form.SetUnitData("exeInsertFilter", "1:0")
            End Sub)
        Assert.Equal(16, Number("filterNum"))
        Assert.False(addEnabled)
        Assert.NotEqual(0, refused)
        Assert.NotEqual(0, Number("filterResult"))
    End Sub

    <Fact>
    Public Sub OKWritesTheSceneAndCancelLeavesIt()
        Dim okSession As New HostSession()
        Dim ok As DialogResult = okSession.Run(
            Sub(form)
                SelectRow(form, 1)
                Click(form, "btnEdit")
                Click(form, "btnFilterDisable")
            End Sub, "btnOK")
        Dim saved As SensorHost.Scene = SensorHost.Scene.Load(okSession.ScenePath)
        Assert.Equal(DialogResult.OK, ok)
        ' Edit sets flagSettingDisp, yet the scene saved on OK holds 0 for it in unit 4.
        Assert.Equal(0, saved.Units(4).GetNumber("flagSettingDisp"))

        Dim cancelSession As New HostSession()
        Dim before As String = IO.File.ReadAllText(cancelSession.ScenePath)
        Dim cancel As DialogResult = cancelSession.Run(
            Sub(form)
                SelectRow(form, 1)
                Click(form, "btnEdit")
            End Sub)
        Assert.Equal(DialogResult.Cancel, cancel)
        Assert.Equal(0, Number("flagSettingDisp"))
        ' Cancel must leave the scene file byte for byte as it was read before the session.
        Assert.Equal(before, IO.File.ReadAllText(cancelSession.ScenePath))
    End Sub

    <Fact>
    Public Sub F5WithAPanelOpenReloadsItFromTheUnitData()
        Dim kind As Integer
        Dim unit As String = Nothing
        Call New HostSession().Run(
            Sub(form)
                SelectRow(form, 1)
                Click(form, "btnEdit")
                ' The unit data is changed behind the form's back, so only a reload can bring the
                ' new target into the combo boxes.
                Data("targetKind01") = "2"
                Data("targetUnit01") = "2"
                ' The host's F5 handler refreshes the window only while flagSettingDisp is above
                ' 0, which is why Edit opens the panel first.
                Raise(form, "OnKeyDown", New KeyEventArgs(Keys.F5))
                kind = Find(Of ComboBoxEx)(form, "cmbTargetImage").SelectedIndex
                unit = CStr(Find(Of ComboBoxEx)(form, "cbUnitImage").SelectedItem)
            End Sub)
        Assert.Equal(2, kind)
        Assert.Equal("2.Search", unit)
    End Sub

End Class
