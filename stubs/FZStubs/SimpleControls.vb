' Stand-in for the sensor maker's control library (FZ_CustomControl): labels, combos, check and
' radio boxes, group and image panels, buttons, tab buttons and the message dialog.

Namespace FZ_CustomControl

    ''' <summary>A label; bound, it shows the stored value.</summary>
    Public Class LabelEx
        Inherits Label
        Implements IUnitBound

        Private textKey As String
        Private ident As String = ""
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property StopChangeEvent As Boolean
        Public Property TransparentBackground As Boolean
        Public Property PasswordChar As Char

        Public Property TextIdent As String
            Get
                Return textKey
            End Get
            Set(ByVal value As String)
                textKey = value
                UnitBinding.ShowText(Me, value)
            End Set
        End Property

        Public Property DataIdent As String
            Get
                Return ident
            End Get
            Set(ByVal value As String)
                ident = value
                UnitBinding.Load(Me)
            End Set
        End Property

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As String = Nothing
            If UnitBinding.ReadText(Me, UnitNo, ident, stored) Then Text = stored
        End Sub
    End Class

    ''' <summary>A combo box; bound, its SelectedIndex is the stored value.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Implements IUnitBound

        Private ident As String = ""
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control

        Public Property DataIdent As String
            Get
                Return ident
            End Get
            Set(ByVal value As String)
                ident = value
                UnitBinding.Load(Me)
            End Set
        End Property

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As Double
            If UnitBinding.Read(Me, UnitNo, ident, stored) Then
                SelectedIndex = If(stored >= 0 AndAlso stored < Items.Count, CInt(stored), -1)
            End If
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not UnitBinding.Raises(Me) Then Return
            ' No selection is no value: only a chosen entry is stored.
            If SelectedIndex >= 0 Then UnitBinding.Write(Me, UnitNo, ident, SelectedIndex)
            MyBase.OnSelectedIndexChanged(e)
            UnitBinding.RefreshAfter(RefreshWindow)
        End Sub
    End Class

    ''' <summary>A check box; bound, it is checked while the stored value is not ValueOff.</summary>
    Public Class CheckBoxEx
        Inherits CheckBox
        Implements IUnitBound

        Private textKey As String
        Private ident As String = ""
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property ValueOn As Integer = 1
        Public Property ValueOff As Integer = 0

        Public Property TextIdent As String
            Get
                Return textKey
            End Get
            Set(ByVal value As String)
                textKey = value
                UnitBinding.ShowText(Me, value)
            End Set
        End Property

        Public Property DataIdent As String
            Get
                Return ident
            End Get
            Set(ByVal value As String)
                ident = value
                UnitBinding.Load(Me)
            End Set
        End Property

        ''' <summary>Set through CheckState, so that CheckStateChanged follows CheckedChanged under Mono too.</summary>
        Public Shadows Property Checked As Boolean
            Get
                Return MyBase.Checked
            End Get
            Set(ByVal value As Boolean)
                CheckState = If(value, Windows.Forms.CheckState.Checked, Windows.Forms.CheckState.Unchecked)
            End Set
        End Property

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As Double
            If UnitBinding.Read(Me, UnitNo, ident, stored) Then Checked = (stored <> ValueOff)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Not UnitBinding.Raises(Me) Then Return
            UnitBinding.Write(Me, UnitNo, ident, If(Checked, ValueOn, ValueOff))
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnCheckStateChanged(ByVal e As EventArgs)
            If Not UnitBinding.Raises(Me) Then Return
            MyBase.OnCheckStateChanged(e)
            UnitBinding.RefreshAfter(RefreshWindow)
        End Sub
    End Class

    ''' <summary>A radio button; bound, it is checked while the stored value is its Value.</summary>
    Public Class RadioButtonEx
        Inherits RadioButton
        Implements IUnitBound

        Private textKey As String
        Private ident As String = ""
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property TransparentBackground As Boolean
        Public Property Value As Integer

        Public Property TextIdent As String
            Get
                Return textKey
            End Get
            Set(ByVal value As String)
                textKey = value
                UnitBinding.ShowText(Me, value)
            End Set
        End Property

        Public Property DataIdent As String
            Get
                Return ident
            End Get
            Set(ByVal value As String)
                ident = value
                UnitBinding.Load(Me)
            End Set
        End Property

        Private Sub LoadFromUnit() Implements IUnitBound.LoadFromUnit
            Dim stored As Double
            If UnitBinding.Read(Me, UnitNo, ident, stored) Then Checked = (stored = Value)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Not UnitBinding.Raises(Me) Then Return
            If Checked Then UnitBinding.Write(Me, UnitNo, ident, Value)
            MyBase.OnCheckedChanged(e)
            UnitBinding.RefreshAfter(RefreshWindow)
        End Sub
    End Class

    ''' <summary>A panel framed in FrameColor, FrameWidth wide, with TitleText at its top.</summary>
    Public Class GroupPanel
        Inherits Panel

        Private textKey As String
        Private title As String = ""
        Private frame As Integer = 1
        Private frameColour As Color = Color.RoyalBlue
        Public Property TitleFont As Font = SystemFonts.DefaultFont
        Public Property TitleColor As Color = SystemColors.WindowText
        Public Property TransparentBackground As Boolean

        Public Property TextIdent As String
            Get
                Return textKey
            End Get
            Set(ByVal value As String)
                textKey = value
                UnitBinding.ShowText(Me, value)
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property TitleText As String
            Get
                Return title
            End Get
            Set(ByVal value As String)
                title = value
                Invalidate()
            End Set
        End Property

        Public Property FrameWidth As Integer
            Get
                Return frame
            End Get
            Set(ByVal value As Integer)
                frame = value
                Invalidate()
            End Set
        End Property

        Public Property FrameColor As Color
            Get
                Return frameColour
            End Get
            Set(ByVal value As Color)
                frameColour = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If frame > 0 Then
                Using pen As New Pen(frameColour, frame)
                    pen.Alignment = Drawing2D.PenAlignment.Inset
                    e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            If title <> "" Then TextRenderer.DrawText(e.Graphics, title, TitleFont, New Point(frame + 4, frame + 2), TitleColor)
        End Sub
    End Class

    ''' <summary>A button that never takes the focus when clicked.</summary>
    Public Class ImageButton
        Inherits Button

        Private textKey As String
        Public Property DataIdent As String
        Public Property DataType As DATATYPE
        Public Property UnitNo As Integer = -1
        Public Property RefreshWindow As Control
        Public Property StopChangeEvent As Boolean
        Public Property TransparentBackground As Boolean
        Public Property ButtonStyle As ButtonStyle
        Public Property BorderColor As Color
        Public Property DropDownMenu As ContextMenuStrip
        Public Property Icon As Image
        Public Property IconDisabled As Image
        Public Property ImageDisabled As Image
        Public Property ImageEnabledOFF As Image
        Public Property ImageEnabledON As Image

        Public Property TextIdent As String
            Get
                Return textKey
            End Get
            Set(ByVal value As String)
                textKey = value
                UnitBinding.ShowText(Me, value)
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class

    ''' <summary>A panel showing its colour, or PanelImage stretched over it.</summary>
    Public Class ImagePanel
        Inherits Panel

        Private picture As Image
        Public Property BorderColor As Color
        Public Property ImageDrawMode As DrawMode
        Public Property TransparentBackground As Boolean

        Public Property PanelImage As Image
            Get
                Return picture
            End Get
            Set(ByVal value As Image)
                picture = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If picture IsNot Nothing Then e.Graphics.DrawImage(picture, ClientRectangle)
            If Not BorderColor.IsEmpty Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, BorderColor, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A row of buttons, one a page of TabControl, each selecting its page.</summary>
    Public Class TabSwitchButtons
        Inherits FlowLayoutPanel

        Private tabs As TabControl
        Public Property ButtonImageDisabled As Image
        Public Property ButtonImageOFF As Image
        Public Property ButtonImageON As Image

        Public Property TabControl As TabControl
            Get
                Return tabs
            End Get
            Set(ByVal value As TabControl)
                If tabs IsNot Nothing Then RemoveHandler tabs.SelectedIndexChanged, AddressOf ShowSelected
                tabs = value
                Controls.Clear()
                If tabs Is Nothing Then Return
                For Each page As TabPage In tabs.TabPages
                    Dim button As New Button With {.Text = page.Text, .Tag = page, .AutoSize = True, .Height = Height - 6}
                    AddHandler button.Click, AddressOf SelectPage
                    Controls.Add(button)
                Next
                AddHandler tabs.SelectedIndexChanged, AddressOf ShowSelected
                ShowSelected(tabs, EventArgs.Empty)
            End Set
        End Property

        Private Sub SelectPage(ByVal sender As Object, ByVal e As EventArgs)
            tabs.SelectedTab = CType(CType(sender, Button).Tag, TabPage)
        End Sub

        Private Sub ShowSelected(ByVal sender As Object, ByVal e As EventArgs)
            For Each button As Button In Controls
                button.BackColor = If(button.Tag Is tabs.SelectedTab, SystemColors.Highlight, SystemColors.Control)
                button.ForeColor = If(button.Tag Is tabs.SelectedTab, SystemColors.HighlightText, SystemColors.ControlText)
            Next
        End Sub
    End Class

    ''' <summary>A modal message with OK, or OK and Cancel; Show returns the button pressed.</summary>
    Public NotInheritable Class MessageDialog
        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String) As DialogResult
            Return Show(text, "", MessageBoxButtons.OK)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
            Using dialog As New Form With {.Name = "MessageDialog", .Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, _
                                           .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(360, 120), _
                                           .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
                dialog.Controls.Add(New Label With {.Text = text, .Location = New Point(12, 12), .Size = New Size(336, 60)})
                Dim results As DialogResult() = If(buttons = MessageBoxButtons.OKCancel, _
                    {DialogResult.OK, DialogResult.Cancel}, {DialogResult.OK})
                For i As Integer = 0 To results.Length - 1
                    Dim button As New Button With {.Text = results(i).ToString(), .Name = "btn" & results(i).ToString(), _
                                                   .DialogResult = results(i), .Location = New Point(12 + 90 * i, 80)}
                    dialog.Controls.Add(button)
                Next
                dialog.AcceptButton = CType(dialog.Controls("btnOK"), Button)
                Return dialog.ShowDialog()
            End Using
        End Function
    End Class

End Namespace
