' Stand-in for the sensor maker's form bases (FZ_FormBase, ProcItemForm) and constants: the host
' calls that the settings window makes, answered from the scene stand-in (SensorHost).
Imports System.Globalization

Namespace FZ_FormBase

    ''' <summary>Form base with the host's calls on the units of the scene.</summary>
    Public Class FZ_FormBase
        Inherits Form

        Public Enum UnitInfoKind
            canAccess
            ProcMode
        End Enum

        Public Enum UnitProcMode
            InputProcMode
            MeasureProcMode
            PreProcMode
            AutoFocusMode
        End Enum

        Public Shared Function GetUnitInfo(ByVal unitNo As Integer, ByVal kind As UnitInfoKind) As Integer
            Return GetUnitInfo(-1, unitNo, kind)
        End Function

        ''' <summary>
        ''' sceneNo -1 is the current scene, the only one the stand-in holds. canAccess gives 0 for
        ''' an enabled unit and nonzero otherwise; -1 answers a unit that is not there.
        ''' </summary>
        Public Shared Function GetUnitInfo(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal kind As UnitInfoKind) As Integer
            Dim unit As SensorHost.Unit = SensorHost.Scene.UnitOf(unitNo)
            If sceneNo <> -1 OrElse unit Is Nothing Then Return -1
            If kind = UnitInfoKind.canAccess Then Return If(unit.Enabled, 0, 1)
            Return unit.ProcMode
        End Function

        Public Shared Function GetUnitItemIdent(ByVal unitNo As Integer) As String
            Dim unit As SensorHost.Unit = SensorHost.Scene.UnitOf(unitNo)
            Return If(unit Is Nothing, "", unit.Ident)
        End Function

        Public Shared Function GetUnitTitle(ByVal unitNo As Integer) As String
            Dim unit As SensorHost.Unit = SensorHost.Scene.UnitOf(unitNo)
            Return If(unit Is Nothing, "", unit.Title)
        End Function

        ''' <summary>The stored text of the ident; 0 when the unit has it, 1 (value untouched) when not.</summary>
        Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal ident As String, ByRef value As String) As Integer
            Dim unit As SensorHost.Unit = SensorHost.Scene.UnitOf(unitNo)
            Dim text As String = Nothing
            If unit Is Nothing OrElse Not unit.Data.TryGetValue(ident, text) Then Return 1
            value = text
            Return 0
        End Function

        ''' <summary>Hands a figure to the host, which keeps it under its number.</summary>
        Public Shared Function SetUnitFigure(ByVal figureNo As Integer, ByVal figure() As Integer) As Integer
            If SensorHost.Scene.Current Is Nothing Then Return 1
            SensorHost.Scene.Current.Figures(figureNo) = CType(figure.Clone(), Integer())
            Return 0
        End Function
    End Class

End Namespace

Namespace ProcItemForm

    ''' <summary>The unit number and the data calls on that unit, beneath ProcItemForm.</summary>
    Public Class UnitDataForm
        Inherits FZ_FormBase.FZ_FormBase

        Public unitNo As Integer = -1

        ''' <summary>The item's text for the ident.</summary>
        Public Function GetText(ByVal ident As String) As String
            Return ItemText(ident)
        End Function

        ''' <summary>The item's language texts are not in hand, so the text of an ident is the ident.</summary>
        Friend Shared Function ItemText(ByVal ident As String) As String
            Return ident
        End Function

        Public Function get_UnitDataN(ByVal ident As String) As Double
            Dim unit As SensorHost.Unit = SensorHost.Scene.UnitOf(unitNo)
            Return If(unit Is Nothing, 0, unit.GetNumber(ident))
        End Function

        Public Sub set_UnitDataN(ByVal ident As String, ByVal value As Double)
            SetUnitData(ident, value)
        End Sub

        ''' <summary>Stores a value or gives a command to the unit; 0 = done.</summary>
        Public Function SetUnitData(ByVal ident As String, ByVal value As Object) As Integer
            Dim unit As SensorHost.Unit = SensorHost.Scene.UnitOf(unitNo)
            If unit Is Nothing Then Return 1
            Return unit.SetData(ident, Convert.ToString(value, CultureInfo.InvariantCulture))
        End Function
    End Class

    ''' <summary>Settings-form base of a processing item.</summary>
    Public Class ProcItemForm
        Inherits UnitDataForm

        Public Shadows Property UnitDataN(ByVal ident As String) As Double
            Get
                Return get_UnitDataN(ident)
            End Get
            Set(ByVal value As Double)
                set_UnitDataN(ident, value)
            End Set
        End Property

        ''' <summary>Called by the host after a measurement while a filter's settings are shown.</summary>
        Public Overridable Function UpdateTargetData() As Integer
            Return 0
        End Function

        ''' <summary>After the form's own Load, every bound control shows its stored value.</summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            FZ_CustomControl.UnitBinding.LoadAll(Me)
        End Sub
    End Class

End Namespace

Namespace FZ.UIEventHandler

    Public Class Consts
        ''' <summary>The largest 9-digit value.</summary>
        Public Const MAXINUM9DIGIT As Integer = 999999999
    End Class

End Namespace
