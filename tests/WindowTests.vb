Imports FZ_CustomControl

Public Class WindowTests

    <Fact>
    Public Sub OpensWithTheUnitsFiltersAndTheQualifyingSourceUnits()
        Dim rows As String() = Nothing
        Dim sources As String() = Nothing
        ' Results are copied into outer variables inside the callback, so the assertions run only
        ' after Run has returned.
        Call New HostSession().Run(
            Sub(form)
                rows = HostSession.ListRows(form)
                sources = HostSession.Find(Of ComboBoxEx)(form, "cbUnitImage").Items.Cast(Of String)().ToArray()
            End Sub)
        ' The third expected row carries only its index and no filter values.
        Assert.Equal({"0|Median|FilterEnableON", "1|Binary|FilterEnableOFF", "2|"}, rows)
        Assert.Equal({"NoneString", "2.Search", "*3.Edge Position"}, sources)
    End Sub

    <Fact>
    Public Sub RowsShowAssignedKeysInCyanAndAllRowsGoldUnlessAllEditable()
        Dim assigned As Color() = Nothing
        ' Two keys are assigned: filterKind00 and filterEnable01. The expected Cyan cells are row
        ' 0's kind column and row 1's enable column, and the other two cells stay Transparent.
        Call New HostSession("inputAssignment=filterKind00:1;filterEnable01:2" & vbLf).Run(
            Sub(form)
                Dim rows As ListView.ListViewItemCollection = HostSession.Find(Of ListView)(form, "listFilter").Items
                assigned = {rows(0).SubItems(1).BackColor, rows(0).SubItems(2).BackColor, rows(1).SubItems(1).BackColor, rows(1).SubItems(2).BackColor}
            End Sub)
        Assert.Equal({Color.Cyan, Color.Transparent, Color.Transparent, Color.Cyan}, assigned)

        Dim rowColours As Color() = Nothing
        ' Only filterKind00 is listed as editable, so not every field is editable and the rows are
        ' expected to be Gold.
        Call New HostSession("editableData=filterKind00" & vbLf).Run(
            Sub(form)
                ' Take(2) checks only the two filter rows and leaves out the trailing index-only
                ' row.
                rowColours = HostSession.Find(Of ListView)(form, "listFilter").Items.Cast(Of ListViewItem)().Take(2).Select(Function(r) r.BackColor).ToArray()
            End Sub)
        Assert.Equal({Color.Gold, Color.Gold}, rowColours)
    End Sub

End Class
