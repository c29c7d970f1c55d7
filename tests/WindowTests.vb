Imports FilterAdvanced_UI
Imports FZ_CustomControl

Public Class WindowTests

    <Fact>
    Public Sub OpensWithTheUnitsFiltersAndTheQualifyingSourceUnits()
        Dim rows As New List(Of String)
        Dim sources As New List(Of String)
        Call New HostSession().Run(
            Sub(form)
                For Each item As ListViewItem In HostSession.Find(Of ListView)(form, "listFilter").Items
                    rows.Add(String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text)))
                Next
                sources.AddRange(HostSession.Find(Of ComboBoxEx)(form, "cbUnitImage").Items.Cast(Of String)())
            End Sub)
        Assert.Equal({"0|Median|FilterEnableON", "1|Binary|FilterEnableOFF", "2|"}, rows)
        Assert.Equal({"NoneString", "1.Search", "*2.Edge Position"}, sources)
    End Sub

End Class
