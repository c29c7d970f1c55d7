Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' Assigns layout, range and starting values to the detector setting controls and to the first
    ''' part of the unevenness emphasis filter panel. It creates no controls itself, only Font,
    ''' Point and Size values, so every field it touches must already hold an instance, or the first
    ''' property access throws a NullReferenceException. DebuggerStepThrough makes the debugger step
    ''' over this body instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeDetector()

        '
        'Detector_valThinningNum
        '
        Me.Detector_valThinningNum.TabIndex = 99
        ' Detector_valFiltKernelSize is given this same Tag string, so any lookup of controls by
        ' Tag matches both of them, not just one.
        Me.Detector_valThinningNum.Tag = "_Normal_count"
        Me.Detector_valThinningNum.Text = "ValueSetControl1"
        Me.Detector_valThinningNum.TextIdent = ""
        Me.Detector_valThinningNum.TransparentBackground = True
        Me.Detector_valThinningNum.UnitNo = -1
        ' The trailing ! makes 1.0 a Single literal. No range or location is set for this control
        ' in this method, so this starting value is its only numeric setting here.
        Me.Detector_valThinningNum.Value = 1.0!
        '
        'Detector_lblThinningNum
        '
        Me.Detector_lblThinningNum.DataIdent = ""
        ' Captions in this method are typed STRING, while the sliders, combo box and radio buttons
        ' are typed INTEGER or Double. Visual Basic identifiers are case-insensitive, so
        ' DATATYPE.Double and DATATYPE.DOUBLE name the same enum member.
        Me.Detector_lblThinningNum.DataType = FZ_CustomControl.DATATYPE.STRING
        ' Each New Font call builds a separate Font object, so one is allocated per control rather
        ' than shared. Every control uses the same face at 10 points, except the histogram axis
        ' labels at 8 points and EvenEmpha_lbl2 at 9 points.
        Me.Detector_lblThinningNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' This caption sits at (20, 313). That is the same point as Detector_lblFiltKernelSize and
        ' one pixel left of Detector_ssThinningNum at (21, 313), so moving any one of the three
        ' changes how they line up.
        Me.Detector_lblThinningNum.Location = New System.Drawing.Point(20, 313)
        Me.Detector_lblThinningNum.Name = "Detector_lblThinningNum"
        ' ChrW(0) sets PasswordChar to the null character rather than to a visible masking
        ' character.
        Me.Detector_lblThinningNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Detector_lblThinningNum.RefreshWindow = Nothing
        Me.Detector_lblThinningNum.Size = New System.Drawing.Size(120, 17)
        Me.Detector_lblThinningNum.StopChangeEvent = True
        Me.Detector_lblThinningNum.TabIndex = 99
        ' The caption reads "thinning count :". Detector_ssThinningNum uses exactly this string as
        ' its Title, so the wording must be edited in both places to stay identical.
        Me.Detector_lblThinningNum.Text = "間引き数 ："
        Me.Detector_lblThinningNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        ' Detector_ssThinningNum is also given the text identifier "ThinningNum", so the two
        ' controls share one TextIdent value.
        Me.Detector_lblThinningNum.TextIdent = "ThinningNum"
        Me.Detector_lblThinningNum.TransparentBackground = True
        Me.Detector_lblThinningNum.UnitNo = -1
        '
        'Detector_grpLevelAndSize
        '
        Me.Detector_grpLevelAndSize.Controls.Add(Me.Detector_ssLineSize)
        ' In WinForms the first child added gets z-order index 0 and is drawn in front.
        ' Detector_ssLineSize therefore sits in front of Detector_ssExtLevel inside this group.
        Me.Detector_grpLevelAndSize.Controls.Add(Me.Detector_ssExtLevel)
        Me.Detector_grpLevelAndSize.FrameColor = System.Drawing.Color.RoyalBlue
        ' FrameWidth is 0 here, while the other three groups in this method use 2.
        Me.Detector_grpLevelAndSize.FrameWidth = 0
        ' With x = -25 the group's left edge lies 25 pixels left of its parent's client origin. A
        ' child at x = 15 inside it therefore lands at -10 in parent coordinates.
        Me.Detector_grpLevelAndSize.Location = New System.Drawing.Point(-25, 175)
        Me.Detector_grpLevelAndSize.Name = "Detector_grpLevelAndSize"
        Me.Detector_grpLevelAndSize.Size = New System.Drawing.Size(348, 144)
        Me.Detector_grpLevelAndSize.TabIndex = 108
        Me.Detector_grpLevelAndSize.TextIdent = ""
        Me.Detector_grpLevelAndSize.TitleColor = System.Drawing.Color.Black
        Me.Detector_grpLevelAndSize.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_grpLevelAndSize.TitleText = ""
        Me.Detector_grpLevelAndSize.TransparentBackground = False
        ' The group starts hidden. Hiding a container also hides its children, so both sliders
        ' stay out of view while this is False.
        Me.Detector_grpLevelAndSize.Visible = False
        '
        'Detector_ssLineSize
        '
        Me.Detector_ssLineSize.DataIdent = "lineSize"
        Me.Detector_ssLineSize.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_ssLineSize.DecimalDigits = 1
        Me.Detector_ssLineSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_ssLineSize.Interval = 10
        Me.Detector_ssLineSize.LargeChange = 1.0!
        Me.Detector_ssLineSize.Location = New System.Drawing.Point(15, 72)
        ' The range runs from 1 to 10, with SmallChange 0.5 and LargeChange 1. At the 0.1R tick
        ' frequency set below, that span is 90 tenths wide.
        Me.Detector_ssLineSize.MaxValue = 10.0!
        Me.Detector_ssLineSize.Measurement = 1.0!
        Me.Detector_ssLineSize.MinValue = 1.0!
        Me.Detector_ssLineSize.Name = "Detector_ssLineSize"
        Me.Detector_ssLineSize.PushMargin = 500
        ' Every slider, combo box and radio button here gets imgMain as its RefreshWindow. Every
        ' caption and both EvenEmpha range controls get Nothing.
        Me.Detector_ssLineSize.RefreshWindow = Me.imgMain
        Me.Detector_ssLineSize.Size = New System.Drawing.Size(313, 70)
        ' All four Detector sliders use the YARRAY slider style, whereas EvenEmpha_lsChange uses
        ' XARRAY.
        Me.Detector_ssLineSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.YARRAY
        Me.Detector_ssLineSize.SmallChange = 0.5!
        Me.Detector_ssLineSize.StopChangeEvent = True
        Me.Detector_ssLineSize.TabIndex = 100
        ' With TabStop False the Tab key passes over this slider. The same is set on every
        ' Detector slider in this method, so none of them receives focus from the keyboard tab
        ' sequence.
        Me.Detector_ssLineSize.TabStop = False
        Me.Detector_ssLineSize.Text = "SliderSet2"
        Me.Detector_ssLineSize.TextIdent = "LineSize"
        Me.Detector_ssLineSize.TickFrequency = 0.1R
        Me.Detector_ssLineSize.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        ' The title reads "line size :" and sits above the slider itself rather than in a separate
        ' caption control.
        Me.Detector_ssLineSize.Title = "線の大きさ ："
        Me.Detector_ssLineSize.TrackBarOnly = False
        Me.Detector_ssLineSize.TransparentBackground = True
        Me.Detector_ssLineSize.UnitNo = -1
        '
        'Detector_ssExtLevel
        '
        Me.Detector_ssExtLevel.DataIdent = "extractionLevel"
        Me.Detector_ssExtLevel.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_ssExtLevel.DecimalDigits = 1
        Me.Detector_ssExtLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_ssExtLevel.Interval = 10
        ' Counting from the minimum of 4, one LargeChange of 3 reaches 7 and a second reaches the
        ' maximum of 10. Each SmallChange of 0.5 moves a twelfth of that 6-unit span.
        Me.Detector_ssExtLevel.LargeChange = 3.0!
        Me.Detector_ssExtLevel.Location = New System.Drawing.Point(15, 5)
        Me.Detector_ssExtLevel.MaxValue = 10.0!
        Me.Detector_ssExtLevel.Measurement = 3.0!
        ' The slider's range is 4 to 10, narrower at the bottom than the 1 to 10 range of
        ' Detector_ssLineSize that shares this group.
        Me.Detector_ssExtLevel.MinValue = 4.0!
        Me.Detector_ssExtLevel.Name = "Detector_ssExtLevel"
        Me.Detector_ssExtLevel.PushMargin = 500
        Me.Detector_ssExtLevel.RefreshWindow = Me.imgMain
        Me.Detector_ssExtLevel.Size = New System.Drawing.Size(313, 70)
        Me.Detector_ssExtLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.YARRAY
        Me.Detector_ssExtLevel.SmallChange = 0.5!
        Me.Detector_ssExtLevel.StopChangeEvent = True
        ' TabIndex 99 here against 100 on Detector_ssLineSize puts this slider first in the
        ' group's tab order. This matches its higher position at y = 5 against y = 72.
        Me.Detector_ssExtLevel.TabIndex = 99
        Me.Detector_ssExtLevel.TabStop = False
        Me.Detector_ssExtLevel.Text = "SliderSet2"
        Me.Detector_ssExtLevel.TextIdent = "ExtractionLevel"
        ' The Double tick frequency of 0.2 divides the 6-unit range from 4 to 10 into 30
        ' intervals.
        Me.Detector_ssExtLevel.TickFrequency = 0.2R
        Me.Detector_ssExtLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        ' The title reads "granularity level of extracted lines :".
        Me.Detector_ssExtLevel.Title = "抽出線の粒度レベル ："
        Me.Detector_ssExtLevel.TrackBarOnly = False
        Me.Detector_ssExtLevel.TransparentBackground = True
        Me.Detector_ssExtLevel.UnitNo = -1
        '
        'Detector_cmbFilterType
        '
        Me.Detector_cmbFilterType.DataIdent = "filterType"
        Me.Detector_cmbFilterType.DataType = FZ_CustomControl.DATATYPE.INTEGER
        ' FlatStyle.Popup draws the combo box flat until the mouse passes over it, then in a
        ' raised three-dimensional style.
        Me.Detector_cmbFilterType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Detector_cmbFilterType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At (159, 20) the combo box shares a row with Detector_lblFilterType at (13, 22). That
        ' caption's 134-pixel width ends at x = 147, leaving a 12-pixel gap before the combo box
        ' starts.
        Me.Detector_cmbFilterType.Location = New System.Drawing.Point(159, 20)
        Me.Detector_cmbFilterType.Name = "Detector_cmbFilterType"
        Me.Detector_cmbFilterType.RefreshWindow = Me.imgMain
        Me.Detector_cmbFilterType.Size = New System.Drawing.Size(182, 21)
        Me.Detector_cmbFilterType.TabIndex = 101
        Me.Detector_cmbFilterType.UnitNo = -1
        '
        'Detector_grpAdvancedSetting
        '
        Me.Detector_grpAdvancedSetting.Controls.Add(Me.Detector_lblGain)
        ' Add order sets z-order: lblGain gets index 0, ssGain 1, lblOffset 2 and ssOffset 3, with
        ' lower indexes drawn in front.
        Me.Detector_grpAdvancedSetting.Controls.Add(Me.Detector_ssGain)
        Me.Detector_grpAdvancedSetting.Controls.Add(Me.Detector_lblOffset)
        Me.Detector_grpAdvancedSetting.Controls.Add(Me.Detector_ssOffset)
        Me.Detector_grpAdvancedSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.Detector_grpAdvancedSetting.FrameWidth = 2
        ' At (13, 354) with size 341 × 167, the group covers x 13 to 354 and y 354 to 521 of its
        ' parent.
        Me.Detector_grpAdvancedSetting.Location = New System.Drawing.Point(13, 354)
        Me.Detector_grpAdvancedSetting.Name = "Detector_grpAdvancedSetting"
        Me.Detector_grpAdvancedSetting.Size = New System.Drawing.Size(341, 167)
        Me.Detector_grpAdvancedSetting.TabIndex = 109
        Me.Detector_grpAdvancedSetting.TextIdent = "AdvancedSetting"
        Me.Detector_grpAdvancedSetting.TitleColor = System.Drawing.Color.Black
        Me.Detector_grpAdvancedSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The title reads "advanced settings".
        Me.Detector_grpAdvancedSetting.TitleText = "詳細設定"
        Me.Detector_grpAdvancedSetting.TransparentBackground = True
        '
        'Detector_lblGain
        '
        Me.Detector_lblGain.DataIdent = ""
        Me.Detector_lblGain.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.Detector_lblGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The gain caption and Detector_ssGain both sit on the row at y = 20. The offset caption
        ' and slider share the row at y = 91.
        Me.Detector_lblGain.Location = New System.Drawing.Point(15, 20)
        Me.Detector_lblGain.Name = "Detector_lblGain"
        Me.Detector_lblGain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Detector_lblGain.RefreshWindow = Nothing
        Me.Detector_lblGain.Size = New System.Drawing.Size(180, 17)
        Me.Detector_lblGain.StopChangeEvent = True
        ' Inside this group the tab indexes are ssOffset 31, lblOffset 33, ssGain 34 and lblGain
        ' 35. Tab order therefore reaches the offset row before the gain row, even though gain is
        ' drawn above it.
        Me.Detector_lblGain.TabIndex = 35
        ' The caption reads "gain :". The slider it labels has an empty Title, so this label is
        ' the only visible name for the gain value.
        Me.Detector_lblGain.Text = "ゲイン :"
        Me.Detector_lblGain.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Detector_lblGain.TextIdent = "Gain"
        Me.Detector_lblGain.TransparentBackground = True
        Me.Detector_lblGain.UnitNo = -1
        '
        'Detector_ssGain
        '
        Me.Detector_ssGain.DataIdent = "gain"
        ' This is the only Detector slider typed Double. The other three sliders use INTEGER.
        Me.Detector_ssGain.DataType = FZ_CustomControl.DATATYPE.Double
        Me.Detector_ssGain.DecimalDigits = 1
        Me.Detector_ssGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_ssGain.Interval = 1
        Me.Detector_ssGain.LargeChange = 1.0!
        Me.Detector_ssGain.Location = New System.Drawing.Point(91, 20)
        Me.Detector_ssGain.MaxValue = 10.0!
        Me.Detector_ssGain.Measurement = 1.0!
        ' 0.1 carries no suffix, so it is a Double literal, while MaxValue 10.0! is a Single. The
        ' resulting range runs from 0.1 to 10.
        Me.Detector_ssGain.MinValue = 0.1
        Me.Detector_ssGain.Name = "Detector_ssGain"
        Me.Detector_ssGain.PushMargin = 500
        Me.Detector_ssGain.RefreshWindow = Me.imgMain
        ' The slider is 235 pixels wide against 313 for the sliders outside this group. Starting
        ' at x = 91, its right edge falls at 326, inside the group's 341-pixel width.
        Me.Detector_ssGain.Size = New System.Drawing.Size(235, 70)
        Me.Detector_ssGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.YARRAY
        Me.Detector_ssGain.SmallChange = 1.0!
        Me.Detector_ssGain.StopChangeEvent = True
        Me.Detector_ssGain.TabIndex = 34
        Me.Detector_ssGain.TabStop = False
        ' TextIdent and Title are both empty here, unlike Detector_ssThinningNum and the two level
        ' sliders, which carry their own title text.
        Me.Detector_ssGain.TextIdent = ""
        ' SmallChange, LargeChange and TickFrequency are all 1. Keyboard steps, paging steps and
        ' tick spacing therefore agree across the 0.1 to 10 range.
        Me.Detector_ssGain.TickFrequency = 1.0!
        Me.Detector_ssGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Detector_ssGain.Title = ""
        Me.Detector_ssGain.TrackBarOnly = False
        Me.Detector_ssGain.TransparentBackground = True
        Me.Detector_ssGain.UnitNo = -1
        '
        'Detector_lblOffset
        '
        Me.Detector_lblOffset.DataIdent = ""
        Me.Detector_lblOffset.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.Detector_lblOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_lblOffset.Location = New System.Drawing.Point(15, 91)
        Me.Detector_lblOffset.Name = "Detector_lblOffset"
        Me.Detector_lblOffset.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Detector_lblOffset.RefreshWindow = Nothing
        Me.Detector_lblOffset.Size = New System.Drawing.Size(180, 17)
        Me.Detector_lblOffset.StopChangeEvent = True
        Me.Detector_lblOffset.TabIndex = 33
        ' The caption reads "offset :". Its 180-pixel width starts at x = 15 and runs under the
        ' slider, which begins at x = 91 on the same row.
        Me.Detector_lblOffset.Text = "オフセット :"
        Me.Detector_lblOffset.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Detector_lblOffset.TextIdent = "Offset"
        Me.Detector_lblOffset.TransparentBackground = True
        Me.Detector_lblOffset.UnitNo = -1
        '
        'Detector_ssOffset
        '
        Me.Detector_ssOffset.DataIdent = "offset"
        Me.Detector_ssOffset.DataType = FZ_CustomControl.DATATYPE.INTEGER
        ' DecimalDigits 0 matches the INTEGER data type of this slider.
        Me.Detector_ssOffset.DecimalDigits = 0
        Me.Detector_ssOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_ssOffset.Interval = 1
        Me.Detector_ssOffset.LargeChange = 10.0!
        Me.Detector_ssOffset.Location = New System.Drawing.Point(91, 91)
        ' The range runs from 0 to 255, which is 256 whole values, and Measurement is also 0.
        ' Counting from 0, 25 LargeChange steps of 10 reach 250, and the last 5 units need
        ' SmallChange steps of 1.
        Me.Detector_ssOffset.MaxValue = 255.0!
        Me.Detector_ssOffset.Measurement = 0.0!
        Me.Detector_ssOffset.MinValue = 0.0!
        Me.Detector_ssOffset.Name = "Detector_ssOffset"
        Me.Detector_ssOffset.PushMargin = 500
        Me.Detector_ssOffset.RefreshWindow = Me.imgMain
        ' Height 70 from y = 91 ends at 161, inside the group's height of 167. Detector_ssGain, at
        ' 70 pixels from y = 20, ends at 90, one pixel above this row.
        Me.Detector_ssOffset.Size = New System.Drawing.Size(235, 70)
        Me.Detector_ssOffset.SliderStyle = FZ_CustomControl.ARRAYSTYLE.YARRAY
        Me.Detector_ssOffset.SmallChange = 1.0!
        Me.Detector_ssOffset.StopChangeEvent = True
        Me.Detector_ssOffset.TabIndex = 31
        Me.Detector_ssOffset.TabStop = False
        Me.Detector_ssOffset.TextIdent = ""
        ' A tick frequency of 4 over the 0 to 255 span gives 63 full intervals, with the last mark
        ' at 252.
        Me.Detector_ssOffset.TickFrequency = 4.0!
        Me.Detector_ssOffset.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Detector_ssOffset.Title = ""
        Me.Detector_ssOffset.TrackBarOnly = False
        Me.Detector_ssOffset.TransparentBackground = True
        Me.Detector_ssOffset.UnitNo = -1
        '
        'Detector_ssThinningNum
        '
        Me.Detector_ssThinningNum.DataIdent = "thinningNum"
        Me.Detector_ssThinningNum.DataType = FZ_CustomControl.DATATYPE.INTEGER
        ' DecimalDigits 0 matches the INTEGER data type.
        Me.Detector_ssThinningNum.DecimalDigits = 0
        Me.Detector_ssThinningNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_ssThinningNum.Interval = 10
        Me.Detector_ssThinningNum.LargeChange = 5.0!
        Me.Detector_ssThinningNum.Location = New System.Drawing.Point(21, 313)
        ' The range runs from 0 to 9, which is ten whole values, with TickFrequency 1 giving one
        ' interval per value. Counting from 0, a single LargeChange of 5 reaches 5.
        Me.Detector_ssThinningNum.MaxValue = 9.0!
        Me.Detector_ssThinningNum.Measurement = 0.0!
        Me.Detector_ssThinningNum.MinValue = 0.0!
        Me.Detector_ssThinningNum.Name = "Detector_ssThinningNum"
        Me.Detector_ssThinningNum.PushMargin = 500
        Me.Detector_ssThinningNum.RefreshWindow = Me.imgMain
        Me.Detector_ssThinningNum.Size = New System.Drawing.Size(313, 70)
        Me.Detector_ssThinningNum.SliderStyle = FZ_CustomControl.ARRAYSTYLE.YARRAY
        Me.Detector_ssThinningNum.SmallChange = 1.0!
        Me.Detector_ssThinningNum.StopChangeEvent = True
        Me.Detector_ssThinningNum.TabIndex = 99
        Me.Detector_ssThinningNum.TabStop = False
        ' Text is "SliderSet3", while the visible caption comes from Title. Both Detector level
        ' sliders use "SliderSet2".
        Me.Detector_ssThinningNum.Text = "SliderSet3"
        Me.Detector_ssThinningNum.TextIdent = "ThinningNum"
        Me.Detector_ssThinningNum.TickFrequency = 1.0!
        Me.Detector_ssThinningNum.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        ' This Title is the same "thinning count :" string as Detector_lblThinningNum, which sits
        ' one pixel to the left at the same y.
        Me.Detector_ssThinningNum.Title = "間引き数 ："
        Me.Detector_ssThinningNum.TrackBarOnly = False
        Me.Detector_ssThinningNum.TransparentBackground = True
        Me.Detector_ssThinningNum.UnitNo = -1
        '
        'Detector_valFiltKernelSize
        '
        Me.Detector_valFiltKernelSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.XARRAY
        Me.Detector_valFiltKernelSize.DataIdent = "filtKernelSize"
        Me.Detector_valFiltKernelSize.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_valFiltKernelSize.DecimalDigits = 0
        Me.Detector_valFiltKernelSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_valFiltKernelSize.Interval = 1
        ' At (171, 313) the value control is 31 pixels right of the 140-pixel right edge of
        ' Detector_lblFiltKernelSize, which starts at x = 20 on the same row.
        Me.Detector_valFiltKernelSize.Location = New System.Drawing.Point(171, 313)
        Me.Detector_valFiltKernelSize.MaxValue = 5.0!
        ' MinValue 2 and MaxValue 5 with PushChange 1 and DecimalDigits 0 allow the four whole
        ' values 2, 3, 4 and 5.
        Me.Detector_valFiltKernelSize.MinValue = 2.0!
        Me.Detector_valFiltKernelSize.Name = "Detector_valFiltKernelSize"
        Me.Detector_valFiltKernelSize.PushChange = 1.0!
        Me.Detector_valFiltKernelSize.PushMargin = 500
        Me.Detector_valFiltKernelSize.RefreshWindow = Me.imgMain
        Me.Detector_valFiltKernelSize.Size = New System.Drawing.Size(166, 25)
        Me.Detector_valFiltKernelSize.StopChangeEvent = True
        Me.Detector_valFiltKernelSize.TabIndex = 99
        Me.Detector_valFiltKernelSize.Tag = "_Normal_count"
        Me.Detector_valFiltKernelSize.Text = "ValueSetControl1"
        Me.Detector_valFiltKernelSize.TextIdent = ""
        Me.Detector_valFiltKernelSize.TransparentBackground = True
        Me.Detector_valFiltKernelSize.UnitNo = -1
        ' The starting value of 3 is one PushChange above the minimum of 2 and two below the
        ' maximum of 5.
        Me.Detector_valFiltKernelSize.Value = 3.0!
        '
        'Detector_lblFiltKernelSize
        '
        Me.Detector_lblFiltKernelSize.DataIdent = ""
        Me.Detector_lblFiltKernelSize.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.Detector_lblFiltKernelSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_lblFiltKernelSize.Location = New System.Drawing.Point(20, 313)
        Me.Detector_lblFiltKernelSize.Name = "Detector_lblFiltKernelSize"
        Me.Detector_lblFiltKernelSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Detector_lblFiltKernelSize.RefreshWindow = Nothing
        Me.Detector_lblFiltKernelSize.Size = New System.Drawing.Size(120, 17)
        Me.Detector_lblFiltKernelSize.StopChangeEvent = True
        Me.Detector_lblFiltKernelSize.TabIndex = 99
        ' The caption reads "kernel size :".
        Me.Detector_lblFiltKernelSize.Text = "カーネルサイズ ："
        Me.Detector_lblFiltKernelSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Detector_lblFiltKernelSize.TextIdent = "FiltKernelSize"
        Me.Detector_lblFiltKernelSize.TransparentBackground = True
        Me.Detector_lblFiltKernelSize.UnitNo = -1
        '
        'Detector_lblFilterType
        '
        Me.Detector_lblFilterType.DataIdent = ""
        Me.Detector_lblFilterType.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.Detector_lblFilterType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At (13, 22) this caption's 134-pixel width ends at x = 147, just left of
        ' Detector_cmbFilterType at x = 159.
        Me.Detector_lblFilterType.Location = New System.Drawing.Point(13, 22)
        Me.Detector_lblFilterType.Name = "Detector_lblFilterType"
        Me.Detector_lblFilterType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Detector_lblFilterType.RefreshWindow = Nothing
        Me.Detector_lblFilterType.Size = New System.Drawing.Size(134, 17)
        Me.Detector_lblFilterType.StopChangeEvent = True
        Me.Detector_lblFilterType.TabIndex = 96
        ' The caption reads "detection target color :".
        Me.Detector_lblFilterType.Text = "検出対象色 :"
        Me.Detector_lblFilterType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Detector_lblFilterType.TextIdent = "FilterType"
        Me.Detector_lblFilterType.TransparentBackground = True
        Me.Detector_lblFilterType.UnitNo = -1
        '
        'Detector_grpDirectionSelect
        '
        Me.Detector_grpDirectionSelect.Controls.Add(Me.Detector_rdoDirLowerRight)
        Me.Detector_grpDirectionSelect.Controls.Add(Me.Detector_rdoDirUpperRight)
        Me.Detector_grpDirectionSelect.Controls.Add(Me.Detector_rdoDirY)
        Me.Detector_grpDirectionSelect.Controls.Add(Me.Detector_rdoDirX)
        Me.Detector_grpDirectionSelect.Controls.Add(Me.Detector_rdoDirAll)
        Me.Detector_grpDirectionSelect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.Detector_grpDirectionSelect.FrameWidth = 2
        Me.Detector_grpDirectionSelect.Location = New System.Drawing.Point(14, 42)
        Me.Detector_grpDirectionSelect.Name = "Detector_grpDirectionSelect"
        ' At 340 × 67 the group holds two rows of 22-pixel radio buttons at y = 21 and y = 42. The
        ' lower row ends at 64, within the group's height.
        Me.Detector_grpDirectionSelect.Size = New System.Drawing.Size(340, 67)
        Me.Detector_grpDirectionSelect.TabIndex = 110
        Me.Detector_grpDirectionSelect.TextIdent = "DirectionSelect"
        Me.Detector_grpDirectionSelect.TitleColor = System.Drawing.Color.Black
        Me.Detector_grpDirectionSelect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The title reads "defect detection direction".
        Me.Detector_grpDirectionSelect.TitleText = "欠陥検出方向"
        Me.Detector_grpDirectionSelect.TransparentBackground = False
        '
        'Detector_rdoDirLowerRight
        '
        Me.Detector_rdoDirLowerRight.DataIdent = "dirLowerRight"
        Me.Detector_rdoDirLowerRight.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_rdoDirLowerRight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At x = 170 with width 160, this button spans 170 to 330, to the right of
        ' Detector_rdoDirUpperRight at 7 to 167 on the same row.
        Me.Detector_rdoDirLowerRight.Location = New System.Drawing.Point(170, 42)
        Me.Detector_rdoDirLowerRight.Name = "Detector_rdoDirLowerRight"
        Me.Detector_rdoDirLowerRight.RefreshWindow = Me.imgMain
        Me.Detector_rdoDirLowerRight.Size = New System.Drawing.Size(160, 22)
        Me.Detector_rdoDirLowerRight.TabIndex = 5
        ' The label reads "diagonal (lower right)".
        Me.Detector_rdoDirLowerRight.Text = "斜め方向（右下）"
        Me.Detector_rdoDirLowerRight.TextIdent = "DirectionLowerRight"
        Me.Detector_rdoDirLowerRight.TransparentBackground = True
        Me.Detector_rdoDirLowerRight.UnitNo = -1
        ' The five direction buttons carry distinct values: All 0, Y 1, X 2, UpperRight 3 and
        ' LowerRight 4. Each also has its own DataIdent.
        Me.Detector_rdoDirLowerRight.Value = 4
        '
        'Detector_rdoDirUpperRight
        '
        Me.Detector_rdoDirUpperRight.DataIdent = "dirUpperRight"
        Me.Detector_rdoDirUpperRight.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_rdoDirUpperRight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_rdoDirUpperRight.Location = New System.Drawing.Point(7, 42)
        Me.Detector_rdoDirUpperRight.Name = "Detector_rdoDirUpperRight"
        Me.Detector_rdoDirUpperRight.RefreshWindow = Me.imgMain
        Me.Detector_rdoDirUpperRight.Size = New System.Drawing.Size(160, 22)
        Me.Detector_rdoDirUpperRight.TabIndex = 3
        ' The label reads "diagonal (upper right)".
        Me.Detector_rdoDirUpperRight.Text = "斜め方向（右上）"
        Me.Detector_rdoDirUpperRight.TextIdent = "DirectionUpperRight"
        Me.Detector_rdoDirUpperRight.TransparentBackground = True
        Me.Detector_rdoDirUpperRight.UnitNo = -1
        Me.Detector_rdoDirUpperRight.Value = 3
        '
        'Detector_rdoDirY
        '
        Me.Detector_rdoDirY.DataIdent = "directionY"
        Me.Detector_rdoDirY.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_rdoDirY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Y sits at x = 147, left of X at x = 240, yet X has TabIndex 2 and Y has 4. Tab order
        ' therefore visits X before Y.
        Me.Detector_rdoDirY.Location = New System.Drawing.Point(147, 21)
        Me.Detector_rdoDirY.Name = "Detector_rdoDirY"
        Me.Detector_rdoDirY.RefreshWindow = Me.imgMain
        Me.Detector_rdoDirY.Size = New System.Drawing.Size(87, 22)
        Me.Detector_rdoDirY.TabIndex = 4
        Me.Detector_rdoDirY.Text = "Y方向"
        Me.Detector_rdoDirY.TextIdent = "DirectionY"
        Me.Detector_rdoDirY.TransparentBackground = True
        Me.Detector_rdoDirY.UnitNo = -1
        ' Y is given value 1 and X value 2, the opposite of their left-to-right order on screen.
        Me.Detector_rdoDirY.Value = 1
        '
        'Detector_rdoDirX
        '
        Me.Detector_rdoDirX.DataIdent = "directionX"
        Me.Detector_rdoDirX.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_rdoDirX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_rdoDirX.Location = New System.Drawing.Point(240, 21)
        Me.Detector_rdoDirX.Name = "Detector_rdoDirX"
        Me.Detector_rdoDirX.RefreshWindow = Me.imgMain
        Me.Detector_rdoDirX.Size = New System.Drawing.Size(87, 22)
        Me.Detector_rdoDirX.TabIndex = 2
        Me.Detector_rdoDirX.Text = "X方向"
        Me.Detector_rdoDirX.TextIdent = "DirectionX"
        Me.Detector_rdoDirX.TransparentBackground = True
        Me.Detector_rdoDirX.UnitNo = -1
        Me.Detector_rdoDirX.Value = 2
        '
        'Detector_rdoDirAll
        '
        Me.Detector_rdoDirAll.Checked = True
        Me.Detector_rdoDirAll.DataIdent = "directionAll"
        Me.Detector_rdoDirAll.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Detector_rdoDirAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Detector_rdoDirAll.Location = New System.Drawing.Point(7, 21)
        Me.Detector_rdoDirAll.Name = "Detector_rdoDirAll"
        Me.Detector_rdoDirAll.RefreshWindow = Me.imgMain
        Me.Detector_rdoDirAll.Size = New System.Drawing.Size(129, 22)
        Me.Detector_rdoDirAll.TabIndex = 1
        ' This is the only radio button here with TabStop set to True.
        Me.Detector_rdoDirAll.TabStop = True
        ' The label reads "all directions".
        Me.Detector_rdoDirAll.Text = "全方向"
        Me.Detector_rdoDirAll.TextIdent = "DirectionAll"
        Me.Detector_rdoDirAll.TransparentBackground = True
        Me.Detector_rdoDirAll.UnitNo = -1
        Me.Detector_rdoDirAll.Value = 0
        '
        'grpEvenEmpha
        '
        Me.grpEvenEmpha.Controls.Add(Me.EvenEmpha_grpNormalSetting)
        ' The unevenness panel has two direct children added here, and the normalization group is
        ' added first so it takes z-order index 0.
        Me.grpEvenEmpha.Controls.Add(Me.EvenEmpha_ssMaskSize)
        Me.grpEvenEmpha.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEvenEmpha.FrameWidth = 2
        Me.grpEvenEmpha.Location = New System.Drawing.Point(357, 108)
        Me.grpEvenEmpha.Name = "grpEvenEmpha"
        Me.grpEvenEmpha.Size = New System.Drawing.Size(366, 524)
        Me.grpEvenEmpha.TabIndex = 15
        Me.grpEvenEmpha.TextIdent = "EvenEmpha"
        ' Both EvenEmpha groups draw titles in SystemColors.WindowText, which follows the system
        ' theme. The Detector groups use a fixed Color.Black.
        Me.grpEvenEmpha.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpEvenEmpha.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The title reads "unevenness emphasis filter".
        Me.grpEvenEmpha.TitleText = "ムラ強調フィルタ"
        Me.grpEvenEmpha.TransparentBackground = True
        ' The panel starts hidden, and that hides everything added to it, including the histogram
        ' view and range controls below.
        Me.grpEvenEmpha.Visible = False
        '
        'EvenEmpha_grpNormalSetting
        '
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lbxChangeSettingRange)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblChangeSettingRange1)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblChangeSettingRange2)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lsChange)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblDisplayYMax)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblDisplayXMin)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblMinX)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblAxisX)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblHistXMin)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblDisplayXMax)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_imgHisto)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblHistXMax)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lbl2)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblMaxY)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblMaxX)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblAxisY)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblMax)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblMin)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblChangeRange)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lbl1)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_lblNor)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_rdoAssign)
        Me.EvenEmpha_grpNormalSetting.Controls.Add(Me.EvenEmpha_rdoMaxMin)
        Me.EvenEmpha_grpNormalSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.EvenEmpha_grpNormalSetting.FrameWidth = 2
        ' At (12, 77) with size 342 × 473, the group spans y 77 to 550 in its parent's
        ' coordinates.
        Me.EvenEmpha_grpNormalSetting.Location = New System.Drawing.Point(12, 77)
        Me.EvenEmpha_grpNormalSetting.Name = "EvenEmpha_grpNormalSetting"
        Me.EvenEmpha_grpNormalSetting.Size = New System.Drawing.Size(342, 473)
        Me.EvenEmpha_grpNormalSetting.TabIndex = 0
        Me.EvenEmpha_grpNormalSetting.TextIdent = "grpNormalSettingCol"
        Me.EvenEmpha_grpNormalSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.EvenEmpha_grpNormalSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The title reads "normalization settings".
        Me.EvenEmpha_grpNormalSetting.TitleText = "正規化設定"
        Me.EvenEmpha_grpNormalSetting.TransparentBackground = False
        '
        'EvenEmpha_lbxChangeSettingRange
        '
        Me.EvenEmpha_lbxChangeSettingRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.XARRAY
        ' DataIdent, DataIdentLow and DataIdentUpp are all empty here and on EvenEmpha_lsChange,
        ' whereas each Detector parameter control sets a non-empty DataIdent.
        Me.EvenEmpha_lbxChangeSettingRange.DataIdent = ""
        Me.EvenEmpha_lbxChangeSettingRange.DataIdentLow = ""
        Me.EvenEmpha_lbxChangeSettingRange.DataIdentUpp = ""
        Me.EvenEmpha_lbxChangeSettingRange.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.EvenEmpha_lbxChangeSettingRange.DecimalDigits = 0
        Me.EvenEmpha_lbxChangeSettingRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The box sits at x = 88 with width 237, matching EvenEmpha_lsChange, which ends at y =
        ' 407. The box starts 14 pixels lower, at y = 421.
        Me.EvenEmpha_lbxChangeSettingRange.Location = New System.Drawing.Point(88, 421)
        Me.EvenEmpha_lbxChangeSettingRange.LowValue = 0
        ' 999999999 is within the Int32 range. LowValue and UppValue below equal MinValue and
        ' MaxValue, so the low-to-high pair starts out spanning the whole allowed range.
        Me.EvenEmpha_lbxChangeSettingRange.MaxValue = 999999999
        Me.EvenEmpha_lbxChangeSettingRange.MinValue = 0
        Me.EvenEmpha_lbxChangeSettingRange.Name = "EvenEmpha_lbxChangeSettingRange"
        Me.EvenEmpha_lbxChangeSettingRange.RefreshWindow = Nothing
        Me.EvenEmpha_lbxChangeSettingRange.Size = New System.Drawing.Size(237, 20)
        Me.EvenEmpha_lbxChangeSettingRange.StopChangeEvent = True
        Me.EvenEmpha_lbxChangeSettingRange.TabIndex = 117
        Me.EvenEmpha_lbxChangeSettingRange.Text = "LimitBox1"
        Me.EvenEmpha_lbxChangeSettingRange.TextIdent = ""
        Me.EvenEmpha_lbxChangeSettingRange.TransparentBackground = True
        Me.EvenEmpha_lbxChangeSettingRange.UnitNo = -1
        Me.EvenEmpha_lbxChangeSettingRange.UppValue = 999999999
        '
        'EvenEmpha_lblChangeSettingRange1
        '
        Me.EvenEmpha_lblChangeSettingRange1.DataIdent = ""
        Me.EvenEmpha_lblChangeSettingRange1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblChangeSettingRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' This 80-pixel caption at x = 7 ends at 87, one pixel before the range box. Together with
        ' the caption at y = 430, it reads "upper and lower limits of the conversion range:".
        Me.EvenEmpha_lblChangeSettingRange1.Location = New System.Drawing.Point(7, 412)
        Me.EvenEmpha_lblChangeSettingRange1.Name = "EvenEmpha_lblChangeSettingRange1"
        Me.EvenEmpha_lblChangeSettingRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblChangeSettingRange1.RefreshWindow = Nothing
        Me.EvenEmpha_lblChangeSettingRange1.Size = New System.Drawing.Size(80, 19)
        Me.EvenEmpha_lblChangeSettingRange1.StopChangeEvent = True
        Me.EvenEmpha_lblChangeSettingRange1.TabIndex = 115
        Me.EvenEmpha_lblChangeSettingRange1.Text = "変換範囲の"
        Me.EvenEmpha_lblChangeSettingRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblChangeSettingRange1.TextIdent = "labelChangeSettingRangeCol1"
        Me.EvenEmpha_lblChangeSettingRange1.TransparentBackground = True
        Me.EvenEmpha_lblChangeSettingRange1.UnitNo = -1
        '
        'EvenEmpha_lblChangeSettingRange2
        '
        Me.EvenEmpha_lblChangeSettingRange2.DataIdent = ""
        Me.EvenEmpha_lblChangeSettingRange2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblChangeSettingRange2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.EvenEmpha_lblChangeSettingRange2.Location = New System.Drawing.Point(7, 430)
        Me.EvenEmpha_lblChangeSettingRange2.Name = "EvenEmpha_lblChangeSettingRange2"
        Me.EvenEmpha_lblChangeSettingRange2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblChangeSettingRange2.RefreshWindow = Nothing
        Me.EvenEmpha_lblChangeSettingRange2.Size = New System.Drawing.Size(80, 19)
        Me.EvenEmpha_lblChangeSettingRange2.StopChangeEvent = True
        Me.EvenEmpha_lblChangeSettingRange2.TabIndex = 116
        Me.EvenEmpha_lblChangeSettingRange2.Text = "上下限値:"
        Me.EvenEmpha_lblChangeSettingRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblChangeSettingRange2.TextIdent = "labelChangeSettingRangeCol2"
        Me.EvenEmpha_lblChangeSettingRange2.TransparentBackground = True
        Me.EvenEmpha_lblChangeSettingRange2.UnitNo = -1
        '
        'EvenEmpha_lsChange
        '
        Me.EvenEmpha_lsChange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.XARRAY
        Me.EvenEmpha_lsChange.DataIdent = ""
        Me.EvenEmpha_lsChange.DataIdentLow = ""
        Me.EvenEmpha_lsChange.DataIdentUpp = ""
        ' The slider is typed DOUBLE but shows DecimalDigits 0.
        Me.EvenEmpha_lsChange.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.EvenEmpha_lsChange.DecimalDigits = 0
        Me.EvenEmpha_lsChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.EvenEmpha_lsChange.Interval = 1
        Me.EvenEmpha_lsChange.LargeChange = 10.0!
        Me.EvenEmpha_lsChange.Location = New System.Drawing.Point(88, 327)
        ' As with the range box, LowValue 0 and UppValue 999999999 equal the Min and Max, so the
        ' limit pair starts at the full range.
        Me.EvenEmpha_lsChange.LowValue = 0
        Me.EvenEmpha_lsChange.MaxValue = 999999999
        Me.EvenEmpha_lsChange.MinValue = 0
        Me.EvenEmpha_lsChange.Name = "EvenEmpha_lsChange"
        Me.EvenEmpha_lsChange.PushMargin = 500
        Me.EvenEmpha_lsChange.RefreshWindow = Nothing
        Me.EvenEmpha_lsChange.Size = New System.Drawing.Size(237, 80)
        ' SliderPosReverse is True only on this slider in this method.
        Me.EvenEmpha_lsChange.SliderPosReverse = True
        Me.EvenEmpha_lsChange.SliderStyle = FZ_CustomControl.ARRAYSTYLE.XARRAY
        Me.EvenEmpha_lsChange.SmallChange = 1.0!
        Me.EvenEmpha_lsChange.StopChangeEvent = True
        Me.EvenEmpha_lsChange.TabIndex = 40
        Me.EvenEmpha_lsChange.Text = "LimitSlider1"
        Me.EvenEmpha_lsChange.TextIdent = ""
        ' TickStyle None is set on the next line, and TickFrequency is 9999999 against a range of
        ' nearly a billion, so this control draws no tick marks.
        Me.EvenEmpha_lsChange.TickFrequency = 9999999.0!
        Me.EvenEmpha_lsChange.TickStyle = System.Windows.Forms.TickStyle.None
        Me.EvenEmpha_lsChange.TransparentBackground = True
        Me.EvenEmpha_lsChange.UnitNo = -1
        Me.EvenEmpha_lsChange.UppValue = 999999999
        '
        'EvenEmpha_lblDisplayYMax
        '
        Me.EvenEmpha_lblDisplayYMax.DataIdent = ""
        Me.EvenEmpha_lblDisplayYMax.DataType = FZ_CustomControl.DATATYPE.STRING
        ' The histogram value labels use an 8-point font, smaller than the 10 points used by most
        ' controls here.
        Me.EvenEmpha_lblDisplayYMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        ' At (236, 311) this label lies one row below Detector-independent
        ' EvenEmpha_lblDisplayXMax at (236, 295). Both are 62 pixels wide.
        Me.EvenEmpha_lblDisplayYMax.Location = New System.Drawing.Point(236, 311)
        Me.EvenEmpha_lblDisplayYMax.Name = "EvenEmpha_lblDisplayYMax"
        Me.EvenEmpha_lblDisplayYMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblDisplayYMax.RefreshWindow = Nothing
        Me.EvenEmpha_lblDisplayYMax.Size = New System.Drawing.Size(62, 19)
        Me.EvenEmpha_lblDisplayYMax.StopChangeEvent = True
        Me.EvenEmpha_lblDisplayYMax.TabIndex = 112
        ' The design-time Text is the same nine-digit number as the MaxValue of
        ' EvenEmpha_lsChange.
        Me.EvenEmpha_lblDisplayYMax.Text = "999999999"
        Me.EvenEmpha_lblDisplayYMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblDisplayYMax.TextIdent = ""
        Me.EvenEmpha_lblDisplayYMax.TransparentBackground = True
        Me.EvenEmpha_lblDisplayYMax.UnitNo = -1
        '
        'EvenEmpha_lblDisplayXMin
        '
        Me.EvenEmpha_lblDisplayXMin.DataIdent = ""
        Me.EvenEmpha_lblDisplayXMin.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblDisplayXMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        ' The row at y = 295 runs left to right as X axis caption at 51, "minimum value:" at 79,
        ' the minimum display at 126 and the maximum display at 236.
        Me.EvenEmpha_lblDisplayXMin.Location = New System.Drawing.Point(126, 295)
        Me.EvenEmpha_lblDisplayXMin.Name = "EvenEmpha_lblDisplayXMin"
        Me.EvenEmpha_lblDisplayXMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblDisplayXMin.RefreshWindow = Nothing
        Me.EvenEmpha_lblDisplayXMin.Size = New System.Drawing.Size(62, 19)
        Me.EvenEmpha_lblDisplayXMin.StopChangeEvent = True
        Me.EvenEmpha_lblDisplayXMin.TabIndex = 107
        Me.EvenEmpha_lblDisplayXMin.Text = "999999999"
        Me.EvenEmpha_lblDisplayXMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblDisplayXMin.TextIdent = ""
        Me.EvenEmpha_lblDisplayXMin.TransparentBackground = True
        Me.EvenEmpha_lblDisplayXMin.UnitNo = -1
        '
        'EvenEmpha_lblMinX
        '
        Me.EvenEmpha_lblMinX.DataIdent = ""
        Me.EvenEmpha_lblMinX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblMinX.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.EvenEmpha_lblMinX.Location = New System.Drawing.Point(79, 295)
        Me.EvenEmpha_lblMinX.Name = "EvenEmpha_lblMinX"
        Me.EvenEmpha_lblMinX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblMinX.RefreshWindow = Nothing
        Me.EvenEmpha_lblMinX.Size = New System.Drawing.Size(51, 19)
        Me.EvenEmpha_lblMinX.StopChangeEvent = True
        Me.EvenEmpha_lblMinX.TabIndex = 108
        ' The caption reads "minimum value:".
        Me.EvenEmpha_lblMinX.Text = "最小値："
        Me.EvenEmpha_lblMinX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblMinX.TextIdent = "labelMinXCol"
        Me.EvenEmpha_lblMinX.TransparentBackground = True
        Me.EvenEmpha_lblMinX.UnitNo = -1
        '
        'EvenEmpha_lblAxisX
        '
        Me.EvenEmpha_lblAxisX.DataIdent = ""
        Me.EvenEmpha_lblAxisX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.EvenEmpha_lblAxisX.Location = New System.Drawing.Point(51, 295)
        Me.EvenEmpha_lblAxisX.Name = "EvenEmpha_lblAxisX"
        Me.EvenEmpha_lblAxisX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblAxisX.RefreshWindow = Nothing
        Me.EvenEmpha_lblAxisX.Size = New System.Drawing.Size(31, 15)
        Me.EvenEmpha_lblAxisX.StopChangeEvent = True
        Me.EvenEmpha_lblAxisX.TabIndex = 97
        ' The caption reads "X axis".
        Me.EvenEmpha_lblAxisX.Text = "X軸"
        Me.EvenEmpha_lblAxisX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblAxisX.TextIdent = "labelAxisXCol"
        Me.EvenEmpha_lblAxisX.TransparentBackground = True
        Me.EvenEmpha_lblAxisX.UnitNo = -1
        '
        'EvenEmpha_lblHistXMin
        '
        Me.EvenEmpha_lblHistXMin.DataIdent = ""
        Me.EvenEmpha_lblHistXMin.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblHistXMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At (5, 281) this label starts just below the histogram's bottom edge at 279 (69 + 210)
        ' and left of the histogram's x = 34 start.
        Me.EvenEmpha_lblHistXMin.Location = New System.Drawing.Point(5, 281)
        Me.EvenEmpha_lblHistXMin.Name = "EvenEmpha_lblHistXMin"
        Me.EvenEmpha_lblHistXMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblHistXMin.RefreshWindow = Nothing
        Me.EvenEmpha_lblHistXMin.Size = New System.Drawing.Size(63, 19)
        Me.EvenEmpha_lblHistXMin.StopChangeEvent = True
        Me.EvenEmpha_lblHistXMin.TabIndex = 113
        ' This Text has eight digits, one fewer than the display labels on the y = 295 row.
        Me.EvenEmpha_lblHistXMin.Text = "99999999"
        Me.EvenEmpha_lblHistXMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblHistXMin.TextIdent = ""
        Me.EvenEmpha_lblHistXMin.TransparentBackground = True
        Me.EvenEmpha_lblHistXMin.UnitNo = -1
        '
        'EvenEmpha_lblDisplayXMax
        '
        Me.EvenEmpha_lblDisplayXMax.DataIdent = ""
        Me.EvenEmpha_lblDisplayXMax.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblDisplayXMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.EvenEmpha_lblDisplayXMax.Location = New System.Drawing.Point(236, 295)
        Me.EvenEmpha_lblDisplayXMax.Name = "EvenEmpha_lblDisplayXMax"
        Me.EvenEmpha_lblDisplayXMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblDisplayXMax.RefreshWindow = Nothing
        Me.EvenEmpha_lblDisplayXMax.Size = New System.Drawing.Size(62, 24)
        Me.EvenEmpha_lblDisplayXMax.StopChangeEvent = True
        Me.EvenEmpha_lblDisplayXMax.TabIndex = 111
        Me.EvenEmpha_lblDisplayXMax.Text = "999999999"
        Me.EvenEmpha_lblDisplayXMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblDisplayXMax.TextIdent = ""
        Me.EvenEmpha_lblDisplayXMax.TransparentBackground = True
        Me.EvenEmpha_lblDisplayXMax.UnitNo = -1
        '
        'EvenEmpha_imgHisto
        '
        Me.EvenEmpha_imgHisto.BackColor = System.Drawing.Color.Black
        ' The histogram view shows a cross cursor and draws in green, 2 pixels wide, on black.
        Me.EvenEmpha_imgHisto.CurrentCursorState = FZ_CustomControl.CursorState.Cross
        Me.EvenEmpha_imgHisto.DrawColor = System.Drawing.Color.Green
        Me.EvenEmpha_imgHisto.DrawWidth = 2
        Me.EvenEmpha_imgHisto.FrameColor = System.Drawing.Color.LightBlue
        Me.EvenEmpha_imgHisto.FrameVisible = False
        ' The constant 2 is converted explicitly with CType because FrameWidth is typed UInteger.
        ' FrameVisible False on the line above means this width is not drawn.
        Me.EvenEmpha_imgHisto.FrameWidth = CType(2, UInteger)
        Me.EvenEmpha_imgHisto.HandMode = False
        Me.EvenEmpha_imgHisto.IgnoreHandMode = False
        ' Image and ImageGraphic both start as Nothing, so the view has nothing to show until they
        ' are assigned.
        Me.EvenEmpha_imgHisto.Image = Nothing
        Me.EvenEmpha_imgHisto.ImageGraphic = Nothing
        Me.EvenEmpha_imgHisto.Location = New System.Drawing.Point(34, 69)
        ' Magnification is the Double -1.0, while ZoomRate is set to 100.0 and the origin and zoom
        ' positions to 0.
        Me.EvenEmpha_imgHisto.magnification = -1.0R
        Me.EvenEmpha_imgHisto.Name = "EvenEmpha_imgHisto"
        Me.EvenEmpha_imgHisto.origin = New System.Drawing.Point(0, 0)
        ' At (34, 69) with size 280 × 210, a 4:3 shape, the view spans x 34 to 314 and y 69 to 279
        ' in the group.
        Me.EvenEmpha_imgHisto.Size = New System.Drawing.Size(280, 210)
        Me.EvenEmpha_imgHisto.subNo = 0
        Me.EvenEmpha_imgHisto.TabIndex = 1
        Me.EvenEmpha_imgHisto.throughDisp = False
        Me.EvenEmpha_imgHisto.TransparentBackground = True
        Me.EvenEmpha_imgHisto.unitNo = -1
        Me.EvenEmpha_imgHisto.ZoomPosX = 0
        Me.EvenEmpha_imgHisto.ZoomPosY = 0
        Me.EvenEmpha_imgHisto.ZoomRate = 100.0R
        '
        'EvenEmpha_lblHistXMax
        '
        Me.EvenEmpha_lblHistXMax.DataIdent = ""
        Me.EvenEmpha_lblHistXMax.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lblHistXMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' With its left edge at x = 271 and a width of 64, this label ends at x = 335.
        Me.EvenEmpha_lblHistXMax.Location = New System.Drawing.Point(271, 281)
        Me.EvenEmpha_lblHistXMax.Name = "EvenEmpha_lblHistXMax"
        Me.EvenEmpha_lblHistXMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblHistXMax.RefreshWindow = Nothing
        Me.EvenEmpha_lblHistXMax.Size = New System.Drawing.Size(64, 19)
        Me.EvenEmpha_lblHistXMax.StopChangeEvent = True
        Me.EvenEmpha_lblHistXMax.TabIndex = 114
        Me.EvenEmpha_lblHistXMax.Text = "99999999"
        ' TopRight alignment presses this text against x = 335. EvenEmpha_lblHistXMin is
        ' TopLeft-aligned from x = 5, so the two bracket the row under the histogram.
        Me.EvenEmpha_lblHistXMax.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.EvenEmpha_lblHistXMax.TextIdent = ""
        Me.EvenEmpha_lblHistXMax.TransparentBackground = True
        Me.EvenEmpha_lblHistXMax.UnitNo = -1
        '
        'EvenEmpha_lbl2
        '
        Me.EvenEmpha_lbl2.DataIdent = ""
        Me.EvenEmpha_lbl2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.EvenEmpha_lbl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        ' At (33, 52) in 9-point type, this label sits 17 pixels above the histogram's top edge at
        ' y = 69 and one pixel left of its x = 34 edge.
        Me.EvenEmpha_lbl2.Location = New System.Drawing.Point(33, 52)
        Me.EvenEmpha_lbl2.Name = "EvenEmpha_lbl2"
        Me.EvenEmpha_lbl2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lbl2.RefreshWindow = Nothing
    End Sub

#End Region

End Class
