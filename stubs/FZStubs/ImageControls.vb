' Stand-in for the sensor maker's control library (FZ_CustomControl): the image view and its zoom
' strip, the region figures, the colour extraction pad and the colour setting. The view shows the
' host's image, which the host stand-in gives as a blank: nothing here renders a camera image.
Imports System.Globalization

Namespace FZ_CustomControl

    ''' <summary>
    ''' Shows the host's image of unitNo/subNo at magnification (-1 = fit), its top left at origin,
    ''' with the registered figures over it; the user can draw a rectangle on it for a figure.
    ''' </summary>
    Public Class SetupImageWindow
        Inherits Control

        Private zoom As Double = -1
        Private topLeft As Point
        Private drawing As Action(Of Rectangle)
        Private dragStart As Point?
        Private dragRect As Rectangle
        ''' <summary>Figures shown over the image, in image coordinates.</summary>
        Friend ReadOnly Figures As New List(Of Rectangle)

        Public Property unitNo As Integer = -1
        Public Property subNo As Integer
        Public Property throughDisp As Boolean
        Public Property Image As Image
        Public Property ImageGraphic As Image
        Public Property DrawColor As Color = Color.Green
        Public Property DrawWidth As Integer = 2
        Public Property FrameColor As Color
        Public Property FrameVisible As Boolean
        Public Property FrameWidth As UInteger
        Public Property HandMode As Boolean
        Public Property IgnoreHandMode As Boolean
        Public Property CurrentCursorState As CursorState
        Public Property TransparentBackground As Boolean
        Public Property ZoomPosX As Integer
        Public Property ZoomPosY As Integer
        Public Property ZoomRate As Integer

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Private ReadOnly Property Picture As Image
            Get
                If Image IsNot Nothing OrElse SensorHost.Scene.Current Is Nothing Then Return Image
                Return SensorHost.Scene.Current.GetImage(unitNo, subNo)
            End Get
        End Property

        Private ReadOnly Property PictureSize As Size
            Get
                Return If(Picture Is Nothing, ClientSize, Picture.Size)
            End Get
        End Property

        Public Property magnification As Double
            Get
                Return zoom
            End Get
            Set(ByVal value As Double)
                zoom = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The magnification in use: with -1, the one that fits the image into the view.</summary>
        Public Function GetMagnification() As Double
            If zoom > 0 Then Return zoom
            Return Math.Min(ClientSize.Width / PictureSize.Width, ClientSize.Height / PictureSize.Height)
        End Function

        ''' <summary>Where the image's top left is shown; fitted, the image is centred.</summary>
        Public Property origin As Point
            Get
                If zoom > 0 Then Return topLeft
                Dim m As Double = GetMagnification()
                Return New Point(CInt((ClientSize.Width - PictureSize.Width * m) / 2), CInt((ClientSize.Height - PictureSize.Height * m) / 2))
            End Get
            Set(ByVal value As Point)
                topLeft = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Sets the magnification, keeping the middle of the view where it is.</summary>
        Friend Sub ZoomTo(ByVal newZoom As Double)
            Dim middle As New PointF(ClientSize.Width / 2.0F, ClientSize.Height / 2.0F)
            Dim m As Double = GetMagnification()
            Dim o As Point = origin
            Dim x As Double = (middle.X - o.X) / m
            Dim y As Double = (middle.Y - o.Y) / m
            topLeft = New Point(CInt(middle.X - x * newZoom), CInt(middle.Y - y * newZoom))
            magnification = newZoom
        End Sub

        Private Function ToImage(ByVal p As Point) As Point
            Dim m As Double = GetMagnification()
            Return New Point(CInt((p.X - origin.X) / m), CInt((p.Y - origin.Y) / m))
        End Function

        Private Function ToView(ByVal r As Rectangle) As Rectangle
            Dim m As Double = GetMagnification()
            Return New Rectangle(CInt(origin.X + r.X * m), CInt(origin.Y + r.Y * m), CInt(r.Width * m), CInt(r.Height * m))
        End Function

        ''' <summary>The next rectangle the user draws with the mouse is handed to done.</summary>
        Friend Sub DrawRectangle(ByVal done As Action(Of Rectangle))
            drawing = done
            Cursor = Cursors.Cross
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If drawing IsNot Nothing Then
                dragStart = ToImage(e.Location)
                dragRect = New Rectangle(dragStart.Value, Size.Empty)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If dragStart.HasValue Then
                Dim p As Point = ToImage(e.Location)
                dragRect = Rectangle.FromLTRB(Math.Min(p.X, dragStart.Value.X), Math.Min(p.Y, dragStart.Value.Y), _
                                              Math.Max(p.X, dragStart.Value.X), Math.Max(p.Y, dragStart.Value.Y))
                Invalidate()
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If dragStart.HasValue Then
                OnMouseMove(e)
                Dim done As Action(Of Rectangle) = drawing
                dragStart = Nothing
                drawing = Nothing
                Cursor = Cursors.Default
                Invalidate()
                done(dragRect)
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            If Picture IsNot Nothing Then e.Graphics.DrawImage(Picture, ToView(New Rectangle(Point.Empty, PictureSize)))
            Using pen As New Pen(DrawColor, DrawWidth)
                For Each figure As Rectangle In Figures
                    e.Graphics.DrawRectangle(pen, ToView(figure))
                Next
                If dragStart.HasValue Then e.Graphics.DrawRectangle(pen, ToView(dragRect))
            End Using
            If FrameVisible Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, FrameColor, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>Zoom in, zoom out and fit of ImageWindow, between ZoomMin and ZoomMax by ZoomRatio.</summary>
    Public Class SetupImageWindowToolStrip
        Inherits ToolStrip

        Public Property ImageWindow As SetupImageWindow
        Public Property ZoomMax As Double = 16
        Public Property ZoomMin As Double = 0.01
        Public Property ZoomRatio As Double = 0.1
        Public Property DataIdent As String
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property StopChangeEvent As Boolean
        Public Property TextIdent As String
        Public Property TransparentBackground As Boolean
        Public Property HandMode As Boolean
        Public Property MoveLength As Integer
        Public Property MoveMode As Boolean
        Public Property ThumbnailVisible As Boolean

        Public Sub New()
            MyBase.New()
            ' Kept where the designer puts it, at its size: not docked at the top as a ToolStrip is.
            Dock = DockStyle.None
            AutoSize = False
            Items.Add(New ToolStripButton("Zoom in", Nothing, Sub() Zoom(1 + ZoomRatio), "ZoomIn"))
            Items.Add(New ToolStripButton("Zoom out", Nothing, Sub() Zoom(1 / (1 + ZoomRatio)), "ZoomOut"))
            Items.Add(New ToolStripButton("Fit", Nothing, Sub() If ImageWindow IsNot Nothing Then ImageWindow.magnification = -1, "Fit"))
        End Sub

        Private Sub Zoom(ByVal factor As Double)
            If ImageWindow Is Nothing Then Return
            ImageWindow.ZoomTo(Math.Max(ZoomMin, Math.Min(ZoomMax, ImageWindow.GetMagnification() * factor)))
        End Sub
    End Class

    ''' <summary>
    ''' Registers up to FigureMax rectangles drawn on ImageWindow, lists them and deletes the
    ''' selected one; bound, they are stored as "x,y,w,h" joined by ";" under DataIdent.
    ''' </summary>
    Public Class FigureSetControl
        Inherits UserControl
        Implements IUnitBound

        Private ident As String = ""
        Private ReadOnly list As New ListBox With {.Name = "lstFigure", .Dock = DockStyle.Fill, .IntegralHeight = False}
        Private ReadOnly registerButton As New Button With {.Name = "btnRegister", .Text = "Register", .Dock = DockStyle.Top}
        Private ReadOnly deleteButton As New Button With {.Name = "btnDelete", .Text = "Delete", .Dock = DockStyle.Top}
        Private ReadOnly caution As New Label With {.Name = "lblCaution", .Dock = DockStyle.Bottom, .Height = 40}
        Private ReadOnly figures As New List(Of Rectangle)
        Private window As SetupImageWindow
        Private max As Integer = 1

        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property StopChangeEvent As Boolean
        Public Property TextIdent As String
        Public Property TransparentBackground As Boolean
        Public Property CautionMessage As String = ""
        Public Property CautionMessageFont As Font
        Public Property UnregisteredMessage As String = ""
        Public Property CircleMode As Integer
        Public Property DataIdentNum_Figure As Integer
        Public Property ExclusionMode As Boolean
        Public Property FigureKind As Integer
        Public Property LineArrowMode As Boolean
        Public Property NotOnlyFigureEnabled As Boolean
        Public Property OrNotEnabled As Boolean

        Public Sub New()
            Controls.Add(list)
            Controls.Add(caution)
            Controls.Add(deleteButton)
            Controls.Add(registerButton)
            AddHandler registerButton.Click, AddressOf Register
            AddHandler deleteButton.Click, AddressOf Delete
            ShowFigures()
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

        Public Property ImageWindow As SetupImageWindow
            Get
                Return window
            End Get
            Set(ByVal value As SetupImageWindow)
                window = value
                ShowFigures()
            End Set
        End Property

        Public Property FigureMax As Integer
            Get
                Return max
            End Get
            Set(ByVal value As Integer)
                max = value
                ShowFigures()
            End Set
        End Property

        Public Property DeleteDisable As Boolean
            Get
                Return Not deleteButton.Visible
            End Get
            Set(ByVal value As Boolean)
                deleteButton.Visible = Not value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return list.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < list.Items.Count Then list.SelectedIndex = value
            End Set
        End Property

        Private Sub Register(ByVal sender As Object, ByVal e As EventArgs)
            If window Is Nothing OrElse figures.Count >= max Then Return
            caution.Text = CautionMessage
            window.DrawRectangle(AddressOf Registered)
        End Sub

        Private Sub Registered(ByVal figure As Rectangle)
            caution.Text = ""
            If figures.Count >= max OrElse figure.Width = 0 OrElse figure.Height = 0 Then Return
            figures.Add(figure)
            Store()
        End Sub

        Private Sub Delete(ByVal sender As Object, ByVal e As EventArgs)
            If list.SelectedIndex < 0 OrElse list.SelectedIndex >= figures.Count Then Return
            figures.RemoveAt(list.SelectedIndex)
            Store()
        End Sub

        Private Sub Store()
            UnitBinding.WriteText(Me, UnitNo, ident, String.Join(";", figures.Select( _
                Function(f) String.Join(",", f.X, f.Y, f.Width, f.Height))))
            ShowFigures()
            UnitBinding.RefreshAfter(RefreshWindow)
        End Sub

        Private Sub ShowFigures()
            list.Items.Clear()
            For Each f As Rectangle In figures
                list.Items.Add(String.Format(CultureInfo.InvariantCulture, "({0}, {1}) {2} x {3}", f.X, f.Y, f.Width, f.Height))
            Next
            If figures.Count = 0 Then list.Items.Add(UnregisteredMessage)
            registerButton.Enabled = figures.Count < max
            If window IsNot Nothing Then
                window.Figures.Clear()
                window.Figures.AddRange(figures)
                window.Invalidate()
            End If
        End Sub

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As String = Nothing
            If Not UnitBinding.ReadText(Me, UnitNo, ident, stored) Then Return
            figures.Clear()
            For Each part As String In stored.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim n As Integer() = part.Split(","c).Select(Function(s) Integer.Parse(s, CultureInfo.InvariantCulture)).ToArray()
                figures.Add(New Rectangle(n(0), n(1), n(2), n(3)))
            Next
            ShowFigures()
        End Sub
    End Class

    ''' <summary>Number boxes for bound values that the colour controls share.</summary>
    Public MustInherit Class MultiValueControl
        Inherits NumberSetControl

        Public Property DataIdent As String
        Public Property ImageWindow As SetupImageWindow

        ''' <summary>One box a value, named names(i), from 0 to maxima(i), in rows of perRow.</summary>
        Protected Sub New(ByVal names As String(), ByVal maxima As Double(), ByVal perRow As Integer, ByVal top As Integer)
            MyBase.New(names.Length, maxima)
            For i As Integer = 0 To names.Length - 1
                Editors(i).Box.Name = names(i)
                Editors(i).Box.Width = 60
                Editors(i).Box.Location = New Point(30 + 70 * (i Mod perRow), top + 28 * (i \ perRow))
                Controls.Add(Editors(i).Box)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' H (0..359), S and V (0..255) ranges and a pad of hue across and saturation up; the pad
    ''' raises PaintColorPad while it paints. Points picked on the pad are marked; with
    ''' AutoSetting the H and S ranges are those that hold all picked points.
    ''' </summary>
    Public Class ColorExtractControl
        Inherits MultiValueControl

        Private Const HLow As Integer = 0, HUpp As Integer = 1, SLow As Integer = 2, SUpp As Integer = 3, VLow As Integer = 4, VUpp As Integer = 5
        Private ReadOnly pad As New PictureBox With {.Name = "pad", .Location = New Point(30, 4), .Size = New Size(240, 160)}
        Private ReadOnly points As New List(Of Point)
        Private auto As Boolean

        Public Event PaintColorPad(ByVal sender As Object, ByVal e As PaintEventArgs)
        Public Property GetColorMode As ColorMode

        Public Sub New()
            MyBase.New({"H_Low", "H_Upp", "S_Low", "S_Upp", "V_Low", "V_Upp"}, New Double() {359, 359, 255, 255, 255, 255}, 2, 172)
            Controls.Add(pad)
            For Each name As String In {"H", "S", "V"}
                Controls.Add(New Label With {.Text = name, .AutoSize = True, .Location = New Point(8, 175 + 28 * Array.IndexOf({"H", "S", "V"}, name))})
            Next
            AddHandler pad.Paint, AddressOf PaintPad
            AddHandler pad.MouseDown, AddressOf PickPoint
        End Sub

        Public Property DataIdent_HLow As String
            Get
                Return GetIdent(HLow)
            End Get
            Set(ByVal value As String)
                SetIdent(HLow, value)
            End Set
        End Property

        Public Property DataIdent_HUpp As String
            Get
                Return GetIdent(HUpp)
            End Get
            Set(ByVal value As String)
                SetIdent(HUpp, value)
            End Set
        End Property

        Public Property DataIdent_SLow As String
            Get
                Return GetIdent(SLow)
            End Get
            Set(ByVal value As String)
                SetIdent(SLow, value)
            End Set
        End Property

        Public Property DataIdent_SUpp As String
            Get
                Return GetIdent(SUpp)
            End Get
            Set(ByVal value As String)
                SetIdent(SUpp, value)
            End Set
        End Property

        Public Property DataIdent_VLow As String
            Get
                Return GetIdent(VLow)
            End Get
            Set(ByVal value As String)
                SetIdent(VLow, value)
            End Set
        End Property

        Public Property DataIdent_VUpp As String
            Get
                Return GetIdent(VUpp)
            End Get
            Set(ByVal value As String)
                SetIdent(VUpp, value)
            End Set
        End Property

        Public Property H_Low As Integer
            Get
                Return CInt(GetValue(HLow))
            End Get
            Set(ByVal value As Integer)
                SetValue(HLow, value)
            End Set
        End Property

        Public Property H_Upp As Integer
            Get
                Return CInt(GetValue(HUpp))
            End Get
            Set(ByVal value As Integer)
                SetValue(HUpp, value)
            End Set
        End Property

        Public Property S_Low As Integer
            Get
                Return CInt(GetValue(SLow))
            End Get
            Set(ByVal value As Integer)
                SetValue(SLow, value)
            End Set
        End Property

        Public Property S_Upp As Integer
            Get
                Return CInt(GetValue(SUpp))
            End Get
            Set(ByVal value As Integer)
                SetValue(SUpp, value)
            End Set
        End Property

        Public Property V_Low As Integer
            Get
                Return CInt(GetValue(VLow))
            End Get
            Set(ByVal value As Integer)
                SetValue(VLow, value)
            End Set
        End Property

        Public Property V_Upp As Integer
            Get
                Return CInt(GetValue(VUpp))
            End Get
            Set(ByVal value As Integer)
                SetValue(VUpp, value)
            End Set
        End Property

        Public Property AutoSetting As Boolean
            Get
                Return auto
            End Get
            Set(ByVal value As Boolean)
                auto = value
                FitToPoints()
            End Set
        End Property

        Public Sub ClearProtPoint()
            points.Clear()
            pad.Invalidate()
        End Sub

        Protected Overrides Sub OnValuesShown()
            pad.Invalidate()
        End Sub

        ''' <summary>The colour at the middle of the H, S and V ranges.</summary>
        Public Function GetAverageColor() As Color
            Return FromHsv((H_Low + H_Upp) / 2, (S_Low + S_Upp) / 2, (V_Low + V_Upp) / 2)
        End Function

        ''' <summary>Outlines an H and S range on the pad; a range with Low > Upp wraps round red.</summary>
        Public Sub DrawOtherColorArea(ByVal lowH As Integer, ByVal uppH As Integer, ByVal lowS As Integer, ByVal uppS As Integer, _
                                      ByVal colour As Color, ByVal g As Graphics)
            Using pen As New Pen(colour, 2)
                If lowH <= uppH Then
                    g.DrawRectangle(pen, AreaOnPad(lowH, uppH, lowS, uppS))
                Else
                    g.DrawRectangle(pen, AreaOnPad(lowH, 359, lowS, uppS))
                    g.DrawRectangle(pen, AreaOnPad(0, uppH, lowS, uppS))
                End If
            End Using
        End Sub

        Private Function AreaOnPad(ByVal lowH As Integer, ByVal uppH As Integer, ByVal lowS As Integer, ByVal uppS As Integer) As Rectangle
            Dim left As Integer = CInt(lowH * (pad.Width - 1) / 359), right As Integer = CInt(uppH * (pad.Width - 1) / 359)
            Dim top As Integer = CInt((255 - uppS) * (pad.Height - 1) / 255), bottom As Integer = CInt((255 - lowS) * (pad.Height - 1) / 255)
            Return Rectangle.FromLTRB(left, top, right, bottom)
        End Function

        Private Shared Function FromHsv(ByVal h As Double, ByVal s As Double, ByVal v As Double) As Color
            Dim c As Double = v * s / 255
            Dim x As Double = c * (1 - Math.Abs((h / 60) Mod 2 - 1))
            Dim m As Double = v - c
            Dim rgb As Double()
            Select Case CInt(Math.Floor(h / 60)) Mod 6
                Case 0 : rgb = {c, x, 0}
                Case 1 : rgb = {x, c, 0}
                Case 2 : rgb = {0, c, x}
                Case 3 : rgb = {0, x, c}
                Case 4 : rgb = {x, 0, c}
                Case Else : rgb = {c, 0, x}
            End Select
            Return Color.FromArgb(CInt(rgb(0) + m), CInt(rgb(1) + m), CInt(rgb(2) + m))
        End Function

        Private Sub PaintPad(ByVal sender As Object, ByVal e As PaintEventArgs)
            For x As Integer = 0 To pad.Width - 1 Step 4
                For y As Integer = 0 To pad.Height - 1 Step 4
                    Using brush As New SolidBrush(FromHsv(x * 359 / (pad.Width - 1), 255 - y * 255 / (pad.Height - 1), 255))
                        e.Graphics.FillRectangle(brush, x, y, 4, 4)
                    End Using
                Next
            Next
            RaiseEvent PaintColorPad(Me, e)
            For Each p As Point In points
                e.Graphics.DrawEllipse(Pens.White, p.X - 3, p.Y - 3, 6, 6)
            Next
        End Sub

        Private Sub PickPoint(ByVal sender As Object, ByVal e As MouseEventArgs)
            points.Add(e.Location)
            FitToPoints()
            pad.Invalidate()
        End Sub

        ''' <summary>With AutoSetting, the H and S ranges become those of the picked points.</summary>
        Private Sub FitToPoints()
            If Not auto OrElse points.Count = 0 Then Return
            Dim hues As IEnumerable(Of Integer) = points.Select(Function(p) CInt(p.X * 359 / (pad.Width - 1)))
            Dim sats As IEnumerable(Of Integer) = points.Select(Function(p) CInt(255 - p.Y * 255 / (pad.Height - 1)))
            H_Low = hues.Min()
            H_Upp = hues.Max()
            S_Low = sats.Min()
            S_Upp = sats.Max()
        End Sub
    End Class

    ''' <summary>
    ''' R, G and B (0..255) with a swatch; Extract lets the user draw a figure on ImageWindow,
    ''' then raises ColorExtracted, and GetFigureColor hands that figure over.
    ''' </summary>
    Public Class ColorSetControl
        Inherits MultiValueControl

        Private ReadOnly swatch As New Panel With {.Name = "swatch", .Location = New Point(30, 90), .Size = New Size(60, 30), .BorderStyle = BorderStyle.FixedSingle}
        Private ReadOnly extractButton As New Button With {.Name = "btnExtract", .Text = "Extract", .Location = New Point(100, 90)}
        Private figure As Integer() = {}

        Public Event ColorExtracted(ByVal sender As Object, ByVal e As EventArgs)
        Public Property DataIdent_GR As String
        Public Property DataIdent_GG As String
        Public Property DataIdent_GB As String
        Public Property GR As Integer
        Public Property GG As Integer
        Public Property GB As Integer
        Public Property ColorRangeSupport As Boolean
        Public Property CompactMode As Boolean

        Public Sub New()
            MyBase.New({"R", "G", "B"}, New Double() {255, 255, 255}, 1, 4)
            Controls.Add(swatch)
            Controls.Add(extractButton)
            For Each name As String In {"R", "G", "B"}
                Controls.Add(New Label With {.Text = name, .AutoSize = True, .Location = New Point(8, 7 + 28 * Array.IndexOf({"R", "G", "B"}, name))})
            Next
            AddHandler extractButton.Click, AddressOf Extract
            OnValuesShown()
        End Sub

        Public Property DataIdent_R As String
            Get
                Return GetIdent(0)
            End Get
            Set(ByVal value As String)
                SetIdent(0, value)
            End Set
        End Property

        Public Property DataIdent_G As String
            Get
                Return GetIdent(1)
            End Get
            Set(ByVal value As String)
                SetIdent(1, value)
            End Set
        End Property

        Public Property DataIdent_B As String
            Get
                Return GetIdent(2)
            End Get
            Set(ByVal value As String)
                SetIdent(2, value)
            End Set
        End Property

        Public Property R As Integer
            Get
                Return CInt(GetValue(0))
            End Get
            Set(ByVal value As Integer)
                SetValue(0, value)
            End Set
        End Property

        Public Property G As Integer
            Get
                Return CInt(GetValue(1))
            End Get
            Set(ByVal value As Integer)
                SetValue(1, value)
            End Set
        End Property

        Public Property B As Integer
            Get
                Return CInt(GetValue(2))
            End Get
            Set(ByVal value As Integer)
                SetValue(2, value)
            End Set
        End Property

        Protected Overrides Sub OnValuesShown()
            swatch.BackColor = Color.FromArgb(R, G, B)
        End Sub

        ''' <summary>The figure last drawn for an extraction: x, y, width and height in the image.</summary>
        Public Sub GetFigureColor(ByRef data As Integer())
            data = CType(figure.Clone(), Integer())
        End Sub

        Private Sub Extract(ByVal sender As Object, ByVal e As EventArgs)
            If ImageWindow Is Nothing Then Return
            ImageWindow.DrawRectangle(AddressOf Extracted)
        End Sub

        Private Sub Extracted(ByVal drawn As Rectangle)
            figure = {drawn.X, drawn.Y, drawn.Width, drawn.Height}
            RaiseEvent ColorExtracted(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
