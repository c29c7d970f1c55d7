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

    ''' <summary>One bound number within MinValue..MaxValue; a change is stored, then ValueChanged.</summary>
    Public MustInherit Class SingleValueControl
        Inherits UserControl
        Implements IUnitBound

        Private ident As String = ""
        Private current As Double
        Private min As Double = 0
        Private max As Double = 100
        Private digits As Integer
        Private small As Double = 1
        Private large As Double = 10
        Friend ReadOnly Editor As NumberEditor

        Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property StopChangeEvent As Boolean
        Public Property TextIdent As String
        Public Property TransparentBackground As Boolean
        Public Property Interval As Integer
        Public Property PushMargin As Integer

        Protected Sub New()
            Editor = New NumberEditor(Sub(entered) SetCurrent(entered))
            ShowCurrent()
        End Sub

        Public Property DataIdent As String
            Get
                Return ident
            End Get
            Set(ByVal value As String)
                ident = value
                UnitBinding.Load(Me)
            End Set
        End Property

        Public Property MinValue As Double
            Get
                Return min
            End Get
            Set(ByVal value As Double)
                min = value
                current = Clamp(current)
                ShowCurrent()
            End Set
        End Property

        Public Property MaxValue As Double
            Get
                Return max
            End Get
            Set(ByVal value As Double)
                max = value
                current = Clamp(current)
                ShowCurrent()
            End Set
        End Property

        Public Property DecimalDigits As Integer
            Get
                Return digits
            End Get
            Set(ByVal value As Integer)
                digits = value
                ShowCurrent()
            End Set
        End Property

        Public Property SmallChange As Double
            Get
                Return small
            End Get
            Set(ByVal value As Double)
                small = value
                ShowCurrent()
            End Set
        End Property

        Public Property LargeChange As Double
            Get
                Return large
            End Get
            Set(ByVal value As Double)
                large = value
                ShowCurrent()
            End Set
        End Property

        Private Function Clamp(ByVal value As Double) As Double
            Return Math.Round(Math.Max(min, Math.Min(max, value)), digits)
        End Function

        Private Sub ShowCurrent()
            Editor.Show(current, min, max, digits, small, large)
        End Sub

        Protected Function GetCurrent() As Double
            Return current
        End Function

        ''' <summary>Sets the value (kept in range); a change is stored, then raised.</summary>
        Protected Sub SetCurrent(ByVal value As Double)
            value = Clamp(value)
            If value = current Then
                ShowCurrent()
                Return
            End If
            current = value
            ShowCurrent()
            If Not UnitBinding.Raises(Me) Then Return
            UnitBinding.Write(Me, UnitNo, ident, current)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
            UnitBinding.RefreshAfter(RefreshWindow)
        End Sub

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As Double
            If UnitBinding.Read(Me, UnitNo, ident, stored) Then SetCurrent(stored)
        End Sub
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
                Return GetCurrent()
            End Get
            Set(ByVal value As Double)
                SetCurrent(value)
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
                Return GetCurrent()
            End Get
            Set(ByVal value As Double)
                SetCurrent(value)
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

    ''' <summary>
    ''' A bound lower and upper value (DataIdentLow, DataIdentUpp) within MinValue..MaxValue: a
    ''' change is stored, then ValueChangedLow or ValueChangedUpp, then ValueChanged.
    ''' </summary>
    Public MustInherit Class RangeValueControl
        Inherits UserControl
        Implements IUnitBound

        Private ReadOnly identOf(1) As String
        Private ReadOnly values(1) As Double
        Private ReadOnly editors(1) As NumberEditor
        Private min As Double = 0
        Private max As Double = 255
        Private digits As Integer
        Private small As Double = 1
        Private large As Double = 10

        Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ValueChangedLow(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ValueChangedUpp(ByVal sender As Object, ByVal e As EventArgs)
        Public Property DataIdent As String
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property StopChangeEvent As Boolean
        Public Property TextIdent As String
        Public Property TransparentBackground As Boolean

        ''' <summary>Lays out a row (box, and slider when withSliders) for each value.</summary>
        Protected Sub New(ByVal withSliders As Boolean)
            For i As Integer = 0 To 1
                Dim index As Integer = i
                editors(i) = New NumberEditor(Sub(entered) SetValue(index, entered))
                Dim row As New Panel With {.Dock = DockStyle.Top, .Height = 28}
                editors(i).Box.Dock = DockStyle.Right
                editors(i).Track.Dock = DockStyle.Fill
                If withSliders Then row.Controls.Add(editors(i).Track)
                row.Controls.Add(editors(i).Box)
                Controls.Add(row)
                row.BringToFront()
            Next
            ShowValues()
        End Sub

        Public Property DataIdentLow As String
            Get
                Return identOf(0)
            End Get
            Set(ByVal value As String)
                identOf(0) = value
                UnitBinding.Load(Me)
            End Set
        End Property

        Public Property DataIdentUpp As String
            Get
                Return identOf(1)
            End Get
            Set(ByVal value As String)
                identOf(1) = value
                UnitBinding.Load(Me)
            End Set
        End Property

        Public Property LowValue As Double
            Get
                Return values(0)
            End Get
            Set(ByVal value As Double)
                SetValue(0, value)
            End Set
        End Property

        Public Property UppValue As Double
            Get
                Return values(1)
            End Get
            Set(ByVal value As Double)
                SetValue(1, value)
            End Set
        End Property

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

        Private Function Clamp(ByVal value As Double) As Double
            Return Math.Round(Math.Max(min, Math.Min(max, value)), digits)
        End Function

        ''' <summary>A range change keeps both values within it without storing them.</summary>
        Private Sub ClampAll()
            values(0) = Clamp(values(0))
            values(1) = Clamp(values(1))
            ShowValues()
        End Sub

        Private Sub ShowValues()
            For i As Integer = 0 To 1
                editors(i).Show(values(i), min, max, digits, small, large)
            Next
        End Sub

        Private Sub SetValue(ByVal index As Integer, ByVal value As Double)
            value = Clamp(value)
            If value = values(index) Then
                ShowValues()
                Return
            End If
            values(index) = value
            ShowValues()
            If Not UnitBinding.Raises(Me) Then Return
            UnitBinding.Write(Me, UnitNo, identOf(index), value)
            If index = 0 Then
                RaiseEvent ValueChangedLow(Me, EventArgs.Empty)
            Else
                RaiseEvent ValueChangedUpp(Me, EventArgs.Empty)
            End If
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
            UnitBinding.RefreshAfter(RefreshWindow)
        End Sub

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As Double
            For i As Integer = 0 To 1
                If UnitBinding.Read(Me, UnitNo, identOf(i), stored) Then SetValue(i, stored)
            Next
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
        Public Property Interval As Integer
        Public Property PushMargin As Integer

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
