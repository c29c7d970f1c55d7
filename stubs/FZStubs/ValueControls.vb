' Stand-in for the sensor maker's control library (FZ_CustomControl): the numeric controls, a value
' (SliderSet, ValueSetControl, NumericBox) or a lower/upper pair (LimitSlider, LimitBox,
' GrayExtractControl), each kept within MinValue..MaxValue and editable with a box or a slider.

Namespace FZ_CustomControl

    ''' <summary>Number editors (a box and a slider) for one value of a control.</summary>
    Friend Class NumberEditor
        Public ReadOnly Box As New NumericUpDown With {.Width = 80}
        Public ReadOnly Track As New TrackBar With {.AutoSize = False, .Height = 26, .TickStyle = TickStyle.None}
        Private updating As Boolean
        Private scale As Double = 1
        ''' <summary>Called with the value the user entered.</summary>
        Private ReadOnly entered As Action(Of Double)

        Public Sub New(ByVal entered As Action(Of Double))
            Me.entered = entered
            AddHandler Box.ValueChanged, Sub() If Not updating Then entered(CDbl(Box.Value))
            AddHandler Track.Scroll, Sub() If Not updating Then entered(Track.Value / scale)
        End Sub

        Private Function ToTick(ByVal value As Double) As Integer
            Return CInt(Math.Max(Integer.MinValue, Math.Min(Integer.MaxValue, Math.Round(value * scale))))
        End Function

        ''' <summary>Shows value within min..max with the given decimal digits.</summary>
        Public Sub Show(ByVal value As Double, ByVal min As Double, ByVal max As Double, ByVal digits As Integer, _
                        ByVal smallChange As Double, ByVal largeChange As Double)
            updating = True
            scale = Math.Pow(10, digits)
            Box.DecimalPlaces = digits
            Box.Minimum = CDec(min)
            Box.Maximum = CDec(Math.Max(min, max))
            Box.Increment = CDec(Math.Max(smallChange, 1 / scale))
            Box.Value = CDec(value)
            Track.Minimum = ToTick(min)
            Track.Maximum = ToTick(Math.Max(min, max))
            Track.SmallChange = Math.Max(1, ToTick(smallChange))
            Track.LargeChange = Math.Max(1, ToTick(largeChange))
            Track.Value = ToTick(value)
            updating = False
        End Sub
    End Class

    ''' <summary>
    ''' Bound numbers within MinValue..MaxValue, each with its editors: a change is stored, then
    ''' raised (OnValueStored, then ValueChanged), then RefreshWindow shows it.
    ''' </summary>
    Public MustInherit Class NumberSetControl
        Inherits UserControl
        Implements IUnitBound

        Private textKey As String
        Private ReadOnly idents As String()
        Private ReadOnly values As Double()
        ''' <summary>Upper limit of each value, where MaxValue is not it.</summary>
        Private ReadOnly limits As Double()
        Friend ReadOnly Editors As NumberEditor()
        Private min As Double = 0
        Private max As Double = 100
        Private digits As Integer
        Private small As Double = 1
        Private large As Double = 10

        Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property StopChangeEvent As Boolean
        Public Property TransparentBackground As Boolean
        Public Property Interval As Integer
        Public Property PushMargin As Integer

        Public Property TextIdent As String
            Get
                Return textKey
            End Get
            Set(ByVal value As String)
                textKey = value
                UnitBinding.ShowText(Me, value)
            End Set
        End Property

        Protected Sub New(ByVal count As Integer, Optional ByVal limits As Double() = Nothing)
            Me.limits = limits
            idents = New String(count - 1) {}
            values = New Double(count - 1) {}
            Editors = New NumberEditor(count - 1) {}
            For i As Integer = 0 To count - 1
                Dim index As Integer = i
                Editors(i) = New NumberEditor(Sub(entered) SetValue(index, entered))
            Next
            ShowValues()
        End Sub

        Protected Function GetIdent(ByVal index As Integer) As String
            Return idents(index)
        End Function

        Protected Sub SetIdent(ByVal index As Integer, ByVal ident As String)
            idents(index) = ident
            UnitBinding.Load(Me)
        End Sub

        Public Property MinValue As Double
            Get
                Return min
            End Get
            Set(ByVal value As Double)
                min = value
                ClampAll()
            End Set
        End Property

        Public Property MaxValue As Double
            Get
                Return max
            End Get
            Set(ByVal value As Double)
                max = value
                ClampAll()
            End Set
        End Property

        Public Property DecimalDigits As Integer
            Get
                Return digits
            End Get
            Set(ByVal value As Integer)
                digits = value
                ShowValues()
            End Set
        End Property

        Public Property SmallChange As Double
            Get
                Return small
            End Get
            Set(ByVal value As Double)
                small = value
                ShowValues()
            End Set
        End Property

        Public Property LargeChange As Double
            Get
                Return large
            End Get
            Set(ByVal value As Double)
                large = value
                ShowValues()
            End Set
        End Property

        Private Function Upper(ByVal index As Integer) As Double
            Return If(limits Is Nothing, max, limits(index))
        End Function

        Private Function Clamp(ByVal index As Integer, ByVal value As Double) As Double
            Return Math.Round(Math.Max(min, Math.Min(Upper(index), value)), digits)
        End Function

        ''' <summary>A range change keeps the values within it without storing them.</summary>
        Private Sub ClampAll()
            For i As Integer = 0 To values.Length - 1
                values(i) = Clamp(i, values(i))
            Next
            ShowValues()
        End Sub

        Private Sub ShowValues()
            For i As Integer = 0 To values.Length - 1
                Editors(i).Show(values(i), min, Upper(i), digits, small, large)
            Next
        End Sub

        Protected Function GetValue(ByVal index As Integer) As Double
            Return values(index)
        End Function

        ''' <summary>Sets a value (kept in range); a change is stored, then raised.</summary>
        Protected Sub SetValue(ByVal index As Integer, ByVal value As Double)
            value = Clamp(index, value)
            Dim changed As Boolean = (value <> values(index))
            values(index) = value
            ShowValues()
            If Not changed Then Return
            OnValuesShown()
            If Not UnitBinding.Raises(Me) Then Return
            UnitBinding.Write(Me, UnitNo, idents(index), value)
            OnValueStored(index)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
            UnitBinding.RefreshAfter(RefreshWindow)
        End Sub

        ''' <summary>Called when a value shown has changed.</summary>
        Protected Overridable Sub OnValuesShown()
        End Sub

        ''' <summary>Raises the event of one value, before ValueChanged.</summary>
        Protected Overridable Sub OnValueStored(ByVal index As Integer)
        End Sub

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As Double
            For i As Integer = 0 To idents.Length - 1
                If UnitBinding.Read(Me, UnitNo, idents(i), stored) Then SetValue(i, stored)
            Next
        End Sub
    End Class

    ''' <summary>One bound number; DataIdent names it.</summary>
    Public MustInherit Class SingleValueControl
        Inherits NumberSetControl

        Protected Sub New()
            MyBase.New(1)
        End Sub

        Friend ReadOnly Property Editor As NumberEditor
            Get
                Return Editors(0)
            End Get
        End Property

        Public Property DataIdent As String
            Get
                Return GetIdent(0)
            End Get
            Set(ByVal value As String)
                SetIdent(0, value)
            End Set
        End Property
    End Class

    ''' <summary>A titled slider with a number box; Measurement is its value.</summary>
    Public Class SliderSet
        Inherits SingleValueControl

        Private ReadOnly titleLabel As New Label With {.AutoSize = True, .Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft}
        Public Property SliderStyle As ARRAYSTYLE
        Public Property TickFrequency As Double

        Public Sub New()
            Editor.Track.Dock = DockStyle.Fill
            Editor.Box.Dock = DockStyle.Right
            Controls.Add(Editor.Track)
            Controls.Add(titleLabel)
            Controls.Add(Editor.Box)
        End Sub

        Public Property Measurement As Double
            Get
                Return GetValue(0)
            End Get
            Set(ByVal value As Double)
                SetValue(0, value)
            End Set
        End Property

        Public Property Title As String
            Get
                Return titleLabel.Text
            End Get
            Set(ByVal value As String)
                titleLabel.Text = value
            End Set
        End Property

        Public Property TickStyle As TickStyle
            Get
                Return Editor.Track.TickStyle
            End Get
            Set(ByVal value As TickStyle)
                Editor.Track.TickStyle = value
            End Set
        End Property

        ''' <summary>Without the number box.</summary>
        Public Property TrackBarOnly As Boolean
            Get
                Return Not Editor.Box.Visible
            End Get
            Set(ByVal value As Boolean)
                Editor.Box.Visible = Not value
            End Set
        End Property
    End Class

    ''' <summary>A number box; Value is its value.</summary>
    Public Class ValueSetControl
        Inherits SingleValueControl

        Public Property AdjustMode As ARRAYSTYLE

        Public Sub New()
            Editor.Box.Dock = DockStyle.Fill
            Controls.Add(Editor.Box)
        End Sub

        Public Property Value As Double
            Get
                Return GetValue(0)
            End Get
            Set(ByVal value As Double)
                SetValue(0, value)
            End Set
        End Property

        ''' <summary>Step of the box's up and down buttons.</summary>
        Public Property PushChange As Double
            Get
                Return SmallChange
            End Get
            Set(ByVal value As Double)
                SmallChange = value
            End Set
        End Property
    End Class

    Public Class NumericBox
        Inherits ValueSetControl

        Public Property Measurement As Double
    End Class

    ''' <summary>A bound lower and upper value (DataIdentLow, DataIdentUpp), each on a row.</summary>
    Public MustInherit Class RangeValueControl
        Inherits NumberSetControl

        Public Event ValueChangedLow(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ValueChangedUpp(ByVal sender As Object, ByVal e As EventArgs)
        Public Property DataIdent As String

        ''' <summary>Lays out a row (box, and slider when withSliders) for each value.</summary>
        Protected Sub New(ByVal withSliders As Boolean)
            MyBase.New(2)
            MaxValue = 255
            For Each editor As NumberEditor In Editors
                Dim row As New Panel With {.Dock = DockStyle.Top, .Height = 28}
                editor.Box.Dock = DockStyle.Right
                editor.Track.Dock = DockStyle.Fill
                If withSliders Then row.Controls.Add(editor.Track)
                row.Controls.Add(editor.Box)
                Controls.Add(row)
                row.BringToFront()
            Next
        End Sub

        Public Property DataIdentLow As String
            Get
                Return GetIdent(0)
            End Get
            Set(ByVal value As String)
                SetIdent(0, value)
            End Set
        End Property

        Public Property DataIdentUpp As String
            Get
                Return GetIdent(1)
            End Get
            Set(ByVal value As String)
                SetIdent(1, value)
            End Set
        End Property

        Public Property LowValue As Double
            Get
                Return GetValue(0)
            End Get
            Set(ByVal value As Double)
                SetValue(0, value)
            End Set
        End Property

        Public Property UppValue As Double
            Get
                Return GetValue(1)
            End Get
            Set(ByVal value As Double)
                SetValue(1, value)
            End Set
        End Property

        Protected Overrides Sub OnValueStored(ByVal index As Integer)
            If index = 0 Then
                RaiseEvent ValueChangedLow(Me, EventArgs.Empty)
            Else
                RaiseEvent ValueChangedUpp(Me, EventArgs.Empty)
            End If
        End Sub
    End Class

    ''' <summary>A lower and an upper slider.</summary>
    Public Class LimitSlider
        Inherits RangeValueControl

        Public Property ArrayMode As ARRAYSTYLE
        Public Property SliderStyle As ARRAYSTYLE
        Public Property SliderPosReverse As Boolean
        Public Property TickFrequency As Double
        Public Property TickStyle As TickStyle

        Public Sub New()
            MyBase.New(True)
        End Sub
    End Class

    ''' <summary>A lower and an upper number box.</summary>
    Public Class LimitBox
        Inherits RangeValueControl

        Public Property ArrayMode As ARRAYSTYLE

        Public Sub New()
            MyBase.New(False)
        End Sub
    End Class

    ''' <summary>Lower and upper gray levels, 0 to MaxLevel.</summary>
    Public Class GrayExtractControl
        Inherits RangeValueControl

        Public Sub New()
            MyBase.New(True)
        End Sub

        Public Property MaxLevel As Integer
            Get
                Return CInt(MaxValue)
            End Get
            Set(ByVal value As Integer)
                MaxValue = value
            End Set
        End Property
    End Class

End Namespace
