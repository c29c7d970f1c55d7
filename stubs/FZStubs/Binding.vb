' Stand-in for the sensor maker's control library (FZ_CustomControl): the enums its designer
' properties take and the binding of a control's DataIdent to the unit data of the scene stand-in.
Imports System.Globalization

Namespace FZ_CustomControl

    Public Enum DATATYPE
        INVALID
        [INTEGER]
        INT_TYPE
        SHORT_TYPE
        [DOUBLE]
        NUMBER
        BIT
        [STRING]
        STRING_TYPE
        POINT
        LABEL
        BUTTON
        INDIRECT
        INDEX
        CONST_DATA
        CLASSINF_RIGHT
        Table
        DATATYPE_INTEGER
        DATATYPE_BOOLEAN
        DATATYPE_STRING
    End Enum

    Public Enum ARRAYSTYLE
        NONE
        ARRAYSTYLE_NORMAL
        ARRAYSTYLE_VERTICAL
        [SINGLE]
        [DOUBLE]
        XARRAY
        YARRAY
        EXTRACT_FROM_ARRAY
        INPUT_TRACKBAR
        TRACKBAR
        Slider
        ZERO_ON_MINVALUE
        ODD
        Div
        Div1
        VALUE
    End Enum

    Public Enum ButtonStyle
        Normal
        Standard
        Border
        ImageButton
        MOMENT
        Off
    End Enum

    Public Enum CursorState
        [NOTHING]
        Cross
    End Enum

    Public Enum ColorMode
        COLOR_EXTRACT
    End Enum

    Public Enum DrawMode
        DrawMode_ImageAdjust
    End Enum

    ''' <summary>A control that shows a value of the unit data.</summary>
    Friend Interface IUnitBound
        ''' <summary>Reads the stored value into the control (called with UnitBinding.Loading set).</summary>
        Sub LoadFromUnit()
    End Interface

    ''' <summary>
    ''' A control is bound while an ident is set and it has a unit: its own UnitNo when >= 0, else
    ''' the unitNo of the form it sits on. Loading reads the store without writing or raising
    ''' change events; a change is written first, then the control raises its event.
    ''' </summary>
    Friend Module UnitBinding
        ''' <summary>Set while stored values are read into controls.</summary>
        Friend Loading As Boolean

        Friend Function UnitOf(ByVal ctrl As Control, ByVal ownUnitNo As Integer) As SensorHost.Unit
            If ownUnitNo >= 0 Then Return SensorHost.Scene.UnitOf(ownUnitNo)
            Dim form As ProcItemForm.ProcItemForm = TryCast(ctrl.FindForm(), ProcItemForm.ProcItemForm)
            If form Is Nothing Then Return Nothing
            Return SensorHost.Scene.UnitOf(form.unitNo)
        End Function

        ''' <summary>The stored number; False when the control is not bound.</summary>
        Friend Function Read(ByVal ctrl As Control, ByVal ownUnitNo As Integer, ByVal ident As String, ByRef value As Double) As Boolean
            If String.IsNullOrEmpty(ident) Then Return False
            Dim unit As SensorHost.Unit = UnitOf(ctrl, ownUnitNo)
            If unit Is Nothing Then Return False
            value = unit.GetNumber(ident)
            Return True
        End Function

        Friend Function ReadText(ByVal ctrl As Control, ByVal ownUnitNo As Integer, ByVal ident As String, ByRef value As String) As Boolean
            If String.IsNullOrEmpty(ident) Then Return False
            Dim unit As SensorHost.Unit = UnitOf(ctrl, ownUnitNo)
            If unit Is Nothing Then Return False
            Dim text As String = Nothing
            value = If(unit.Data.TryGetValue(ident, text), text, "")
            Return True
        End Function

        Friend Sub Write(ByVal ctrl As Control, ByVal ownUnitNo As Integer, ByVal ident As String, ByVal value As Double)
            WriteText(ctrl, ownUnitNo, ident, value.ToString("R", CultureInfo.InvariantCulture))
        End Sub

        Friend Sub WriteText(ByVal ctrl As Control, ByVal ownUnitNo As Integer, ByVal ident As String, ByVal value As String)
            If Loading OrElse String.IsNullOrEmpty(ident) Then Return
            Dim unit As SensorHost.Unit = UnitOf(ctrl, ownUnitNo)
            If unit IsNot Nothing Then unit.SetData(ident, value)
        End Sub

        ''' <summary>Reads the stored value into one control.</summary>
        Friend Sub Load(ByVal ctrl As IUnitBound)
            Dim wasLoading As Boolean = Loading
            Loading = True
            Try
                ctrl.LoadFromUnit()
            Finally
                Loading = wasLoading
            End Try
        End Sub

        ''' <summary>Reads the stored values into every bound control below root (the form's load).</summary>
        Friend Sub LoadAll(ByVal root As Control)
            For Each child As Control In root.Controls
                If TypeOf child Is IUnitBound Then Load(DirectCast(child, IUnitBound))
                LoadAll(child)
            Next
        End Sub

        ''' <summary>
        ''' Whether a change of the control is stored and raised: not while stored values are read,
        ''' nor before the control sits on a form (while the designer code sets it up).
        ''' </summary>
        Friend Function Raises(ByVal ctrl As Control) As Boolean
            Return Not Loading AndAlso ctrl.FindForm() IsNot Nothing
        End Function

        ''' <summary>A non-empty TextIdent shows the item's text for it; an empty one leaves Text as it is.</summary>
        Friend Sub ShowText(ByVal ctrl As Control, ByVal textIdent As String)
            If Not String.IsNullOrEmpty(textIdent) Then ctrl.Text = ProcItemForm.UnitDataForm.ItemText(textIdent)
        End Sub

        ''' <summary>After a change: the control's RefreshWindow shows it.</summary>
        Friend Sub RefreshAfter(ByVal window As Control)
            If window IsNot Nothing Then window.Refresh()
        End Sub
    End Module

End Namespace
