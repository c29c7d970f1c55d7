' Stand-in for the sensor's host program: "Host <scene file> <unitNo>" loads the scene, opens the
' Advanced Filter settings window for the unit with ShowDialog and writes the scene file back on
' OK; Cancel leaves the file as it was. F5 in the window is the host's measurement trigger.

Public Module HostProgram

    Public Function Main(ByVal args As String()) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: Host <scene file> <unitNo>")
            Return 2
        End If
        Application.EnableVisualStyles()
        OpenSettings(args(0), Integer.Parse(args(1)))
        Return 0
    End Function

    ''' <summary>Opens the settings window for the unit of the scene file; OK writes the scene back.</summary>
    Public Function OpenSettings(ByVal scenePath As String, ByVal unitNo As Integer) As DialogResult
        SensorHost.Scene.Current = SensorHost.Scene.Load(scenePath)
        Using form As New FilterAdvanced_UI.NormalForm
            form.unitNo = unitNo
            form.KeyPreview = True
            AddHandler form.KeyDown, AddressOf MeasureKey
            Dim result As DialogResult = form.ShowDialog()
            If result = DialogResult.OK Then SensorHost.Scene.Current.Save(scenePath)
            Return result
        End Using
    End Function

    Private Sub MeasureKey(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.F5 Then Measure(CType(sender, ProcItemForm.ProcItemForm))
    End Sub

    ''' <summary>
    ''' One measurement: the device stand-in computes nothing, so the results stay as the scene
    ''' gives them; then, while a filter's settings are shown, the window is refreshed.
    ''' </summary>
    Public Sub Measure(ByVal form As ProcItemForm.ProcItemForm)
        If form.get_UnitDataN("flagSettingDisp") > 0 Then form.UpdateTargetData()
    End Sub

End Module
