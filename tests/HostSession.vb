Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports FilterAdvanced_UI

''' <summary>
''' Opens the settings window on a copy of the sample scene the way the host program does, runs a
''' test's steps in it as a user would, then closes it with OK or Cancel.
''' </summary>
Friend Class HostSession
    Public Const FilterUnitNo As Integer = 4
    Public ReadOnly ScenePath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".scene")

    Shared Sub New()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
    End Sub

    Public Sub New(Optional ByVal changes As String = "")
        Dim sample As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample.scene")
        File.WriteAllText(ScenePath, File.ReadAllText(sample) & changes)
    End Sub

    ''' <summary>Scene lines that make the unit's filters those kinds, in order, switched on.</summary>
    Public Shared Function Filters(ByVal ParamArray kinds As Integer()) As String
        Dim lines As New Text.StringBuilder("filterNum=" & kinds.Length & vbLf)
        For no As Integer = 0 To kinds.Length - 1
            lines.Append("filterKind" & no.ToString("00") & "=" & kinds(no) & vbLf)
            lines.Append("filterEnable" & no.ToString("00") & "=1" & vbLf)
        Next
        Return lines.ToString()
    End Function

    ''' <summary>Opens the panel of the filter in row, as Edit does.</summary>
    Public Shared Sub Edit(ByVal form As NormalForm, ByVal row As Integer)
        SelectRow(form, row)
        Click(form, "btnEdit")
    End Sub

    ''' <summary>The data of the Advanced Filter unit while the window is open.</summary>
    Public Shared ReadOnly Property Data As Dictionary(Of String, String)
        Get
            Return SensorHost.Scene.UnitOf(FilterUnitNo).Data
        End Get
    End Property

    Public Shared Function Number(ByVal ident As String) As Double
        Return SensorHost.Scene.UnitOf(FilterUnitNo).GetNumber(ident)
    End Function

    ''' <summary>Runs steps in the shown window, then closes it with closeWith; gives its result.</summary>
    Public Function Run(ByVal steps As Action(Of NormalForm), Optional ByVal closeWith As String = "btnCancel") As DialogResult
        Dim failure As Exception = Nothing
        Dim result As DialogResult
        Dim ui As New Thread(
            Sub()
                WhenShown("NormalForm",
                    Sub(form)
                        Try
                            steps(CType(form, NormalForm))
                        Catch ex As Exception
                            failure = ex
                        End Try
                        If form.Visible Then Click(form, closeWith)
                    End Sub)
                Try
                    result = Host.HostProgram.OpenSettings(ScenePath, FilterUnitNo)
                Catch ex As Exception
                    If failure Is Nothing Then failure = ex
                End Try
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        If Not ui.Join(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("the window did not close")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return result
    End Function

    ''' <summary>Answers the window named name once it is shown (from a timer, as modal windows block).</summary>
    Public Shared Sub WhenShown(ByVal name As String, ByVal answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim shown As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = name AndAlso f.Visible)
                If shown Is Nothing Then Return
                timer.Dispose()
                answer(shown)
            End Sub
        timer.Start()
    End Sub

    ''' <summary>The filter list's rows as "No.|name|ON/OFF".</summary>
    Public Shared Function ListRows(ByVal form As NormalForm) As String()
        Return Find(Of ListView)(form, "listFilter").Items.Cast(Of ListViewItem)().Select( _
            Function(row) String.Join("|", row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>Selects the row alone, as a click on it does.</summary>
    Public Shared Sub SelectRow(ByVal form As NormalForm, ByVal row As Integer)
        Dim list As ListView = Find(Of ListView)(form, "listFilter")
        list.SelectedItems.Clear()
        list.Items(row).Selected = True
    End Sub

    Public Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>Clicks the named control, as the mouse would.</summary>
    Public Shared Sub Click(ByVal parent As Control, ByVal name As String)
        Raise(Find(Of Control)(parent, name), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Raises one of the control's own events through its On... method.</summary>
    Public Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Class
