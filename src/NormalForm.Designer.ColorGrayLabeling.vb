Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Only sets properties and parent links on controls that already exist as fields; nothing is
    ''' created here. Every referenced field must therefore be instantiated before this runs, or the
    ''' first assignment throws NullReferenceException. DebuggerStepThrough makes the debugger step
    ''' over the whole method rather than into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeColorGrayLabeling()
        ' The resource manager reads resources tied to the NormalForm type. In this method it
        ' supplies only the bitmap for ColorGray_pic, looked up under the name
        ' ColorGray_pic.Image, so renaming that control means renaming the resource entry too.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        ' Every control configured in this method gets UnitNo -1. Give any control added here the
        ' same value so the panels stay uniform.
        Me.lblFilterResultImage1.UnitNo = -1
        '
        'lblSaveReduceImage1
        '
        Me.lblSaveReduceImage1.DataIdent = ""
        ' Label-type controls take DATATYPE.LABEL through a CType of the enum to its own type,
        ' which changes nothing at run time. The input controls below use NUMBER instead.
        Me.lblSaveReduceImage1.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        ' 10.0! is a Single literal. The same face and size recur on nearly every control in both
        ' panels.
        Me.lblSaveReduceImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSaveReduceImage1.Location = New System.Drawing.Point(14, 49)
        Me.lblSaveReduceImage1.Name = "lblSaveReduceImage1"
        Me.lblSaveReduceImage1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        ' Labels pass Nothing for RefreshWindow, whereas the value-bearing controls in this method
        ' pass imgMain.
        Me.lblSaveReduceImage1.RefreshWindow = Nothing
        Me.lblSaveReduceImage1.Size = New System.Drawing.Size(136, 16)
        Me.lblSaveReduceImage1.StopChangeEvent = True
        Me.lblSaveReduceImage1.TabIndex = 14
        Me.lblSaveReduceImage1.Text = "別ユニット画像"
        Me.lblSaveReduceImage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        ' Text and TextIdent are set independently here; the identifier is the control's Name
        ' without its trailing 1.
        Me.lblSaveReduceImage1.TextIdent = "lblSaveReduceImage"
        Me.lblSaveReduceImage1.TransparentBackground = True
        Me.lblSaveReduceImage1.UnitNo = -1
        '
        'cmbTargetImage
        '
        Me.cmbTargetImage.DataIdent = "targetKind"
        ' The key targetKind has no nowFilterNo prefix, unlike the keys the other partial file
        ' builds such as "03_Even_mode" for filter 3. The key this combo names therefore does not
        ' change with the selected filter.
        Me.cmbTargetImage.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.cmbTargetImage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbTargetImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The combo sits at y 22 beside its label lblTargetImage1 at y 27. That label starts at x
        ' 13 and is 137 wide, so it ends at x 150, leaving 25 px before the combo at x 175.
        Me.cmbTargetImage.Location = New System.Drawing.Point(175, 22)
        Me.cmbTargetImage.Name = "cmbTargetImage"
        ' imgMain is the same image view the other partial file repaints after colour, level and
        ' filter-type changes.
        Me.cmbTargetImage.RefreshWindow = Me.imgMain
        Me.cmbTargetImage.Size = New System.Drawing.Size(179, 21)
        Me.cmbTargetImage.TabIndex = 13
        Me.cmbTargetImage.UnitNo = -1
        '
        'lblTargetImage1
        '
        Me.lblTargetImage1.DataIdent = ""
        Me.lblTargetImage1.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.lblTargetImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTargetImage1.Location = New System.Drawing.Point(13, 27)
        Me.lblTargetImage1.Name = "lblTargetImage1"
        Me.lblTargetImage1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTargetImage1.RefreshWindow = Nothing
        Me.lblTargetImage1.Size = New System.Drawing.Size(137, 15)
        Me.lblTargetImage1.StopChangeEvent = True
        Me.lblTargetImage1.TabIndex = 12
        Me.lblTargetImage1.Text = "対象画像"
        Me.lblTargetImage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTargetImage1.TextIdent = "lblTargetImage"
        Me.lblTargetImage1.TransparentBackground = True
        Me.lblTargetImage1.UnitNo = -1
        '
        'grpColorGray
        '
        Me.grpColorGray.Controls.Add(Me.ColorGray_ssBlue)
        ' Adding to grpColorGray makes it the parent, so every Location below for these children
        ' is measured from the group's top-left corner. In a WinForms control collection, earlier
        ' additions are higher in the z-order, so where children overlap the one added first is
        ' drawn in front.
        Me.grpColorGray.Controls.Add(Me.ColorGray_ssGreen)
        Me.grpColorGray.Controls.Add(Me.ColorGray_ssRed)
        Me.grpColorGray.Controls.Add(Me.ColorGray_cbMode)
        Me.grpColorGray.Controls.Add(Me.ColorGray_lblMode)
        Me.grpColorGray.Controls.Add(Me.ColorGray_cbKind)
        Me.grpColorGray.Controls.Add(Me.ColorGray_lblKind)
        Me.grpColorGray.Controls.Add(Me.ColorGray_pic)
        ' ColorGray_ssHstd and ColorGray_ssHRange are added after the three gain sliders. The hue
        ' slider at y 97 overlaps the red gain slider at y 100, and the hue-range slider shares y
        ' 200 with the blue one. Where both of a pair are visible, the gain slider is in front.
        Me.grpColorGray.Controls.Add(Me.ColorGray_ssHstd)
        Me.grpColorGray.Controls.Add(Me.ColorGray_ssHRange)
        Me.grpColorGray.Controls.Add(Me.ColorGray_lblV)
        Me.grpColorGray.Controls.Add(Me.ColorGray_lsV)
        ' Same RoyalBlue 2-pixel frame as grpLabeling further down.
        Me.grpColorGray.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpColorGray.FrameWidth = 2
        Me.grpColorGray.Location = New System.Drawing.Point(349, 100)
        Me.grpColorGray.Name = "grpColorGray"
        ' Width 366 matches grpLabeling, so children laid out for one width fit the other.
        Me.grpColorGray.Size = New System.Drawing.Size(366, 524)
        Me.grpColorGray.TabIndex = 18
        Me.grpColorGray.TextIdent = "ColorGray"
        Me.grpColorGray.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpColorGray.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Design-time title only. For grpExtract, grpDefect and grpEvenEmpha, the open methods in
        ' the other partial file overwrite TitleText with GetText at open time.
        Me.grpColorGray.TitleText = "前処理設定"
        Me.grpColorGray.TransparentBackground = True
        ' Hidden at start. The open methods in the other partial file reveal their panels by
        ' setting Visible to True, and this group stays off screen until code does the same for
        ' it.
        Me.grpColorGray.Visible = False
        '
        'ColorGray_ssBlue
        '
        Me.ColorGray_ssBlue.DataIdent = "gainB"
        ' Like targetKind, gainB and its siblings gainG and gainR carry no filter-number prefix.
        Me.ColorGray_ssBlue.DataType = FZ_CustomControl.DATATYPE.NUMBER
        ' Four decimal digits match the 0.0001 step. With MinValue 0.0001, MaxValue 9.9999 and
        ' SmallChange 0.0001, a gain can take 99,999 distinct values, and zero cannot be reached.
        Me.ColorGray_ssBlue.DecimalDigits = 4
        ' Disabled at design time, as are the other two gain sliders and ColorGray_lsV. Something
        ' must enable them before the user can edit these values.
        Me.ColorGray_ssBlue.Enabled = False
        Me.ColorGray_ssBlue.Interval = 100
        ' LargeChange 0.01 equals 100 SmallChange steps of 0.0001.
        Me.ColorGray_ssBlue.LargeChange = 0.01
        ' The gain sliders are stacked 50 px apart (red 100, green 150, blue 200) with height 45,
        ' leaving a 5 px gap. Keep that spacing when moving or resizing one of them.
        Me.ColorGray_ssBlue.Location = New System.Drawing.Point(35, 200)
        Me.ColorGray_ssBlue.MaxValue = 9.9999
        Me.ColorGray_ssBlue.Measurement = 0.0001
        Me.ColorGray_ssBlue.MinValue = 0.0001
        Me.ColorGray_ssBlue.Name = "ColorGray_ssBlue"
        Me.ColorGray_ssBlue.PushMargin = 500
        Me.ColorGray_ssBlue.RefreshWindow = Me.imgMain
        Me.ColorGray_ssBlue.Size = New System.Drawing.Size(317, 45)
        ' The gain sliders use INPUT_TRACKBAR, while the two hue sliders below use TRACKBAR.
        Me.ColorGray_ssBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.ColorGray_ssBlue.SmallChange = 0.0001
        Me.ColorGray_ssBlue.StopChangeEvent = True
        Me.ColorGray_ssBlue.TabIndex = 37
        ' With TabStop off, the Tab key skips this slider; the same holds for the other sliders in
        ' this group.
        Me.ColorGray_ssBlue.TabStop = False
        Me.ColorGray_ssBlue.Text = "SliderSet5"
        Me.ColorGray_ssBlue.TextIdent = "ColorGainB"
        ' R marks a Double literal.
        Me.ColorGray_ssBlue.TickFrequency = 1.0R
        Me.ColorGray_ssBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.ColorGray_ssBlue.Title = "Bゲイン : "
        Me.ColorGray_ssBlue.TrackBarOnly = False
        Me.ColorGray_ssBlue.TransparentBackground = True
        Me.ColorGray_ssBlue.UnitNo = -1
        '
        'ColorGray_ssGreen
        '
        Me.ColorGray_ssGreen.DataIdent = "gainG"
        Me.ColorGray_ssGreen.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.ColorGray_ssGreen.DecimalDigits = 4
        Me.ColorGray_ssGreen.Enabled = False
        Me.ColorGray_ssGreen.Interval = 100
        Me.ColorGray_ssGreen.LargeChange = 0.01
        ' Middle slot of the 50 px gain stack, between red at 100 and blue at 200.
        Me.ColorGray_ssGreen.Location = New System.Drawing.Point(35, 150)
        Me.ColorGray_ssGreen.MaxValue = 9.9999
        Me.ColorGray_ssGreen.Measurement = 0.0001
        Me.ColorGray_ssGreen.MinValue = 0.0001
        Me.ColorGray_ssGreen.Name = "ColorGray_ssGreen"
        Me.ColorGray_ssGreen.PushMargin = 500
        Me.ColorGray_ssGreen.RefreshWindow = Me.imgMain
        Me.ColorGray_ssGreen.Size = New System.Drawing.Size(317, 45)
        Me.ColorGray_ssGreen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.ColorGray_ssGreen.SmallChange = 0.0001
        Me.ColorGray_ssGreen.StopChangeEvent = True
        Me.ColorGray_ssGreen.TabIndex = 36
        Me.ColorGray_ssGreen.TabStop = False
        Me.ColorGray_ssGreen.Text = "SliderSet4"
        Me.ColorGray_ssGreen.TextIdent = "ColorGainG"
        Me.ColorGray_ssGreen.TickFrequency = 1.0R
        Me.ColorGray_ssGreen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.ColorGray_ssGreen.Title = "Gゲイン : "
        Me.ColorGray_ssGreen.TrackBarOnly = False
        Me.ColorGray_ssGreen.TransparentBackground = True
        Me.ColorGray_ssGreen.UnitNo = -1
        '
        'ColorGray_ssRed
        '
        Me.ColorGray_ssRed.DataIdent = "gainR"
        Me.ColorGray_ssRed.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.ColorGray_ssRed.DecimalDigits = 4
        Me.ColorGray_ssRed.Enabled = False
        Me.ColorGray_ssRed.Interval = 100
        Me.ColorGray_ssRed.LargeChange = 0.01
        ' Top slot of the gain stack. ColorGray_ssHstd at y 97 lies over it.
        Me.ColorGray_ssRed.Location = New System.Drawing.Point(35, 100)
        Me.ColorGray_ssRed.MaxValue = 9.9999
        Me.ColorGray_ssRed.Measurement = 0.0001
        Me.ColorGray_ssRed.MinValue = 0.0001
        Me.ColorGray_ssRed.Name = "ColorGray_ssRed"
        Me.ColorGray_ssRed.PushMargin = 500
        Me.ColorGray_ssRed.RefreshWindow = Me.imgMain
        Me.ColorGray_ssRed.Size = New System.Drawing.Size(317, 45)
        Me.ColorGray_ssRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.ColorGray_ssRed.SmallChange = 0.0001
        Me.ColorGray_ssRed.StopChangeEvent = True
        Me.ColorGray_ssRed.TabIndex = 35
        Me.ColorGray_ssRed.TabStop = False
        Me.ColorGray_ssRed.Text = "SliderSet3"
        Me.ColorGray_ssRed.TextIdent = "ColorGainR"
        Me.ColorGray_ssRed.TickFrequency = 1.0R
        Me.ColorGray_ssRed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.ColorGray_ssRed.Title = "Rゲイン : "
        Me.ColorGray_ssRed.TrackBarOnly = False
        Me.ColorGray_ssRed.TransparentBackground = True
        Me.ColorGray_ssRed.UnitNo = -1
        '
        'ColorGray_cbMode
        '
        Me.ColorGray_cbMode.DataIdent = ""
        Me.ColorGray_cbMode.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.ColorGray_cbMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColorGray_cbMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The mode combo is 30 px below the kind combo at (185, 31). Each label sits at x 10 on
        ' the same row as its combo.
        Me.ColorGray_cbMode.Location = New System.Drawing.Point(185, 61)
        Me.ColorGray_cbMode.Name = "ColorGray_cbMode"
        Me.ColorGray_cbMode.RefreshWindow = Me.imgMain
        ' Width 166 matches its label, so label and combo each take one half of the row.
        Me.ColorGray_cbMode.Size = New System.Drawing.Size(166, 21)
        Me.ColorGray_cbMode.TabIndex = 34
        Me.ColorGray_cbMode.UnitNo = -1
        '
        'ColorGray_lblMode
        '
        Me.ColorGray_lblMode.DataIdent = ""
        Me.ColorGray_lblMode.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.ColorGray_lblMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ColorGray_lblMode.Location = New System.Drawing.Point(10, 61)
        Me.ColorGray_lblMode.Name = "ColorGray_lblMode"
        Me.ColorGray_lblMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ColorGray_lblMode.RefreshWindow = Nothing
        Me.ColorGray_lblMode.Size = New System.Drawing.Size(166, 18)
        Me.ColorGray_lblMode.StopChangeEvent = True
        Me.ColorGray_lblMode.TabIndex = 33
        Me.ColorGray_lblMode.Text = "LabelEx5"
        Me.ColorGray_lblMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ColorGray_lblMode.TextIdent = ""
        Me.ColorGray_lblMode.TransparentBackground = True
        Me.ColorGray_lblMode.UnitNo = -1
        '
        'ColorGray_cbKind
        '
        Me.ColorGray_cbKind.DataIdent = ""
        Me.ColorGray_cbKind.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.ColorGray_cbKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColorGray_cbKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ColorGray_cbKind.Location = New System.Drawing.Point(185, 31)
        Me.ColorGray_cbKind.Name = "ColorGray_cbKind"
        Me.ColorGray_cbKind.RefreshWindow = Me.imgMain
        Me.ColorGray_cbKind.Size = New System.Drawing.Size(166, 21)
        Me.ColorGray_cbKind.TabIndex = 32
        Me.ColorGray_cbKind.UnitNo = -1
        '
        'ColorGray_lblKind
        '
        Me.ColorGray_lblKind.DataIdent = ""
        Me.ColorGray_lblKind.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.ColorGray_lblKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ColorGray_lblKind.Location = New System.Drawing.Point(10, 31)
        Me.ColorGray_lblKind.Name = "ColorGray_lblKind"
        Me.ColorGray_lblKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ColorGray_lblKind.RefreshWindow = Nothing
        Me.ColorGray_lblKind.Size = New System.Drawing.Size(166, 18)
        Me.ColorGray_lblKind.StopChangeEvent = True
        Me.ColorGray_lblKind.TabIndex = 31
        Me.ColorGray_lblKind.Text = "LabelEx2"
        Me.ColorGray_lblKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        ' Only the kind label has a TextIdent here. The mode label's TextIdent is left blank while
        ' its Text holds the designer default.
        Me.ColorGray_lblKind.TextIdent = "ColorFilterKind"
        Me.ColorGray_lblKind.TransparentBackground = True
        Me.ColorGray_lblKind.UnitNo = -1
        '
        'ColorGray_pic
        '
        Me.ColorGray_pic.Image = CType(resources.GetObject("ColorGray_pic.Image"), System.Drawing.Image)
        ' The strip sits between the hue slider, which spans y 97 to 167 (97 + 70), and the
        ' hue-range slider at y 200. It occupies y 175 to 185.
        Me.ColorGray_pic.Location = New System.Drawing.Point(78, 175)
        Me.ColorGray_pic.Name = "ColorGray_pic"
        Me.ColorGray_pic.Size = New System.Drawing.Size(235, 10)
        ' StretchImage scales the resource bitmap to exactly 235 by 10 pixels whatever its own
        ' size.
        Me.ColorGray_pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorGray_pic.TabIndex = 38
        Me.ColorGray_pic.TabStop = False
        '
        'ColorGray_ssHstd
        '
        Me.ColorGray_ssHstd.DataIdent = "standardH"
        Me.ColorGray_ssHstd.DataType = FZ_CustomControl.DATATYPE.NUMBER
        ' Zero decimals means whole hue degrees.
        Me.ColorGray_ssHstd.DecimalDigits = 0
        Me.ColorGray_ssHstd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ColorGray_ssHstd.Interval = 100
        Me.ColorGray_ssHstd.LargeChange = 10
        Me.ColorGray_ssHstd.Location = New System.Drawing.Point(40, 97)
        ' 0 to 359 is the same hue span that Extract_btnClear_Click in the other partial file
        ' resets to with H_Low 0 and H_Upp 359.
        Me.ColorGray_ssHstd.MaxValue = 359
        Me.ColorGray_ssHstd.Measurement = 0
        Me.ColorGray_ssHstd.MinValue = 0
        Me.ColorGray_ssHstd.Name = "ColorGray_ssHstd"
        Me.ColorGray_ssHstd.PushMargin = 500
        Me.ColorGray_ssHstd.RefreshWindow = Me.imgMain
        ' Height 70 puts the bottom edge at y 167, just above ColorGray_pic.
        Me.ColorGray_ssHstd.Size = New System.Drawing.Size(312, 70)
        Me.ColorGray_ssHstd.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TRACKBAR
        Me.ColorGray_ssHstd.SmallChange = 1
        Me.ColorGray_ssHstd.StopChangeEvent = True
        Me.ColorGray_ssHstd.TabIndex = 42
        Me.ColorGray_ssHstd.TabStop = False
        Me.ColorGray_ssHstd.TextIdent = "ColGrayHStd"
        ' A tick every 10 over 0 to 359 gives ticks at 0, 10, up to 350.
        Me.ColorGray_ssHstd.TickFrequency = 10.0R
        Me.ColorGray_ssHstd.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.ColorGray_ssHstd.Title = "色相範囲 : "
        Me.ColorGray_ssHstd.TrackBarOnly = False
        Me.ColorGray_ssHstd.TransparentBackground = True
        Me.ColorGray_ssHstd.UnitNo = -1
        '
        'ColorGray_ssHRange
        '
        Me.ColorGray_ssHRange.DataIdent = "hueRange"
        Me.ColorGray_ssHRange.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.ColorGray_ssHRange.DecimalDigits = 0
        Me.ColorGray_ssHRange.Interval = 100
        ' LargeChange 10 is ten SmallChange steps of 1.
        Me.ColorGray_ssHRange.LargeChange = 10
        Me.ColorGray_ssHRange.Location = New System.Drawing.Point(40, 200)
        ' The hue-range slider runs 10 to 180, so it can never be set to zero or to more than half
        ' of the 0 to 359 hue span.
        Me.ColorGray_ssHRange.MaxValue = 180
        Me.ColorGray_ssHRange.Measurement = 90
        Me.ColorGray_ssHRange.MinValue = 10
        Me.ColorGray_ssHRange.Name = "ColorGray_ssHRange"
        Me.ColorGray_ssHRange.PushMargin = 500
        Me.ColorGray_ssHRange.RefreshWindow = Me.imgMain
        Me.ColorGray_ssHRange.Size = New System.Drawing.Size(312, 70)
        Me.ColorGray_ssHRange.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TRACKBAR
        Me.ColorGray_ssHRange.SmallChange = 1
        Me.ColorGray_ssHRange.StopChangeEvent = True
        Me.ColorGray_ssHRange.TabIndex = 41
        Me.ColorGray_ssHRange.TabStop = False
        Me.ColorGray_ssHRange.TextIdent = "ColGrayHRange"
        Me.ColorGray_ssHRange.TickFrequency = 10.0R
        Me.ColorGray_ssHRange.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.ColorGray_ssHRange.Title = "色相範囲 : "
        Me.ColorGray_ssHRange.TrackBarOnly = False
        Me.ColorGray_ssHRange.TransparentBackground = True
        Me.ColorGray_ssHRange.UnitNo = -1
        '
        'ColorGray_lblV
        '
        Me.ColorGray_lblV.DataIdent = ""
        Me.ColorGray_lblV.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.ColorGray_lblV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The label sits 30 px above ColorGray_lsV at y 310.
        Me.ColorGray_lblV.Location = New System.Drawing.Point(40, 280)
        Me.ColorGray_lblV.Name = "ColorGray_lblV"
        Me.ColorGray_lblV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ColorGray_lblV.RefreshWindow = Nothing
        Me.ColorGray_lblV.Size = New System.Drawing.Size(160, 20)
        Me.ColorGray_lblV.StopChangeEvent = True
        Me.ColorGray_lblV.TabIndex = 40
        Me.ColorGray_lblV.Text = "彩度 : "
        Me.ColorGray_lblV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ColorGray_lblV.TextIdent = "ColGrayS"
        Me.ColorGray_lblV.TransparentBackground = True
        Me.ColorGray_lblV.UnitNo = -1
        '
        'ColorGray_lsV
        '
        Me.ColorGray_lsV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.ColorGray_lsV.DataIdent = ""
        ' Both ends of the range are stored under lowerS and upperS. This is the same Low/Upp key
        ' pattern the other partial file uses for EvenEmpha_lsChange.
        Me.ColorGray_lsV.DataIdentLow = "lowerS"
        Me.ColorGray_lsV.DataIdentUpp = "upperS"
        Me.ColorGray_lsV.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.ColorGray_lsV.DecimalDigits = 0
        Me.ColorGray_lsV.Enabled = False
        Me.ColorGray_lsV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ColorGray_lsV.Interval = 100
        Me.ColorGray_lsV.LargeChange = 10
        Me.ColorGray_lsV.Location = New System.Drawing.Point(40, 310)
        ' With LowValue 0 and UppValue 255, the knobs start at the full 0 to 255 range. This is
        ' the span Extract_btnClear_Click resets S and V to.
        Me.ColorGray_lsV.LowValue = 0
        Me.ColorGray_lsV.MaxValue = 255
        Me.ColorGray_lsV.MinValue = 0
        Me.ColorGray_lsV.Name = "ColorGray_lsV"
        Me.ColorGray_lsV.PushMargin = 500
        Me.ColorGray_lsV.RefreshWindow = Me.imgMain
        Me.ColorGray_lsV.Size = New System.Drawing.Size(312, 80)
        Me.ColorGray_lsV.SliderPosReverse = False
        Me.ColorGray_lsV.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.ColorGray_lsV.SmallChange = 1
        Me.ColorGray_lsV.StopChangeEvent = True
        Me.ColorGray_lsV.TabIndex = 39
        Me.ColorGray_lsV.Text = "LimitSlider1"
        Me.ColorGray_lsV.TextIdent = ""
        ' A tick every 25 over 0 to 255 places ticks at 0, 25, up to 250.
        Me.ColorGray_lsV.TickFrequency = 25.0R
        Me.ColorGray_lsV.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.ColorGray_lsV.TransparentBackground = True
        Me.ColorGray_lsV.UnitNo = -1
        Me.ColorGray_lsV.UppValue = 255
        '
        'grpLabeling
        '
        Me.grpLabeling.Controls.Add(Me.LabelEx5)
        ' Children of grpLabeling. As with grpColorGray, their Locations are relative to this
        ' group, and earlier additions are in front where they overlap.
        Me.grpLabeling.Controls.Add(Me.Labeling_MaxLabelNum)
        Me.grpLabeling.Controls.Add(Me.Labeling_rdoNeighborhoodMode8)
        Me.grpLabeling.Controls.Add(Me.Labeling_rdoNeighborhoodMode4)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblNeighborhoodMode)
        Me.grpLabeling.Controls.Add(Me.Labeling_vsLabelNo)
        Me.grpLabeling.Controls.Add(Me.Labeling_btnMeasure)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbSelect)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbCond)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbOutput)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblOutput)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblCond)
        Me.grpLabeling.Controls.Add(Me.LabelEx2)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbExt3)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbExt2)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbExt1)
        Me.grpLabeling.Controls.Add(Me.Labeling_lbxExtV3)
        Me.grpLabeling.Controls.Add(Me.Labeling_lbxExtV2)
        Me.grpLabeling.Controls.Add(Me.Labeling_lbxExtV1)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMinNum3)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMinNum2)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMaxNum3)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMaxNum2)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMinNum1)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMaxNum1)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMinV3)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMinV2)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMaxV3)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMaxV2)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMinV1)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblMaxV1)
        Me.grpLabeling.Controls.Add(Me.Labeling_nbMaxNum)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbTrim)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbFill)
        Me.grpLabeling.Controls.Add(Me.Labeling_cbSort)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblSort)
        Me.grpLabeling.Controls.Add(Me.Labeling_lblNumber)
        Me.grpLabeling.Controls.Add(Me.Labeling_btnExt)
        Me.grpLabeling.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLabeling.FrameWidth = 2
        ' This group is placed at (600, 116), while grpColorGray is at (349, 100). Both start
        ' hidden.
        Me.grpLabeling.Location = New System.Drawing.Point(600, 116)
        Me.grpLabeling.Name = "grpLabeling"
        Me.grpLabeling.Size = New System.Drawing.Size(366, 540)
        Me.grpLabeling.TabIndex = 19
        Me.grpLabeling.TextIdent = "Labeling"
        Me.grpLabeling.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpLabeling.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLabeling.TitleText = "前処理設定"
        Me.grpLabeling.TransparentBackground = True
        ' Hidden at start, like grpColorGray.
        Me.grpLabeling.Visible = False
        '
        'Labeling_rdoNeighborhoodMode8
        '
        Me.Labeling_rdoNeighborhoodMode8.DataIdent = "neighborhoodMode"
        ' Both neighbourhood radios name the key neighborhoodMode and differ only in Value (0 for
        ' the 4 button, 1 for the 8 button). The group is thus stored as one number, as the Defect
        ' mode and noise radios are in the other partial file.
        Me.Labeling_rdoNeighborhoodMode8.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_rdoNeighborhoodMode8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_rdoNeighborhoodMode8.Location = New System.Drawing.Point(228, 44)
        Me.Labeling_rdoNeighborhoodMode8.Name = "Labeling_rdoNeighborhoodMode8"
        Me.Labeling_rdoNeighborhoodMode8.RefreshWindow = Me.imgMain
        Me.Labeling_rdoNeighborhoodMode8.Size = New System.Drawing.Size(115, 22)
        Me.Labeling_rdoNeighborhoodMode8.TabIndex = 97
        Me.Labeling_rdoNeighborhoodMode8.Text = "8近傍"
        Me.Labeling_rdoNeighborhoodMode8.TextIdent = "NeighborhoodMode8"
        Me.Labeling_rdoNeighborhoodMode8.TransparentBackground = True
        Me.Labeling_rdoNeighborhoodMode8.UnitNo = -1
        ' Value 1 is what the 8 button stands for under the shared key.
        Me.Labeling_rdoNeighborhoodMode8.Value = 1
        '
        'Labeling_rdoNeighborhoodMode4
        '
        Me.Labeling_rdoNeighborhoodMode4.Checked = True
        ' The 4 button is checked at design time, so Value 0 is the choice shown before anything
        ' else changes it.
        Me.Labeling_rdoNeighborhoodMode4.DataIdent = "neighborhoodMode"
        Me.Labeling_rdoNeighborhoodMode4.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_rdoNeighborhoodMode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_rdoNeighborhoodMode4.Location = New System.Drawing.Point(111, 44)
        Me.Labeling_rdoNeighborhoodMode4.Name = "Labeling_rdoNeighborhoodMode4"
        Me.Labeling_rdoNeighborhoodMode4.RefreshWindow = Me.imgMain
        Me.Labeling_rdoNeighborhoodMode4.Size = New System.Drawing.Size(115, 22)
        Me.Labeling_rdoNeighborhoodMode4.TabIndex = 96
        ' TabStop is on only for the checked radio, so Tab lands on the current choice.
        Me.Labeling_rdoNeighborhoodMode4.TabStop = True
        Me.Labeling_rdoNeighborhoodMode4.Text = "4近傍"
        Me.Labeling_rdoNeighborhoodMode4.TextIdent = "NeighborhoodMode4"
        Me.Labeling_rdoNeighborhoodMode4.TransparentBackground = True
        Me.Labeling_rdoNeighborhoodMode4.UnitNo = -1
        Me.Labeling_rdoNeighborhoodMode4.Value = 0
        '
        'Labeling_lblNeighborhoodMode
        '
        Me.Labeling_lblNeighborhoodMode.DataIdent = ""
        Me.Labeling_lblNeighborhoodMode.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.Labeling_lblNeighborhoodMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_lblNeighborhoodMode.Location = New System.Drawing.Point(8, 47)
        Me.Labeling_lblNeighborhoodMode.Name = "Labeling_lblNeighborhoodMode"
        Me.Labeling_lblNeighborhoodMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Labeling_lblNeighborhoodMode.RefreshWindow = Nothing
        Me.Labeling_lblNeighborhoodMode.Size = New System.Drawing.Size(122, 16)
        Me.Labeling_lblNeighborhoodMode.StopChangeEvent = True
        Me.Labeling_lblNeighborhoodMode.TabIndex = 95
        Me.Labeling_lblNeighborhoodMode.Text = "処理モード :"
        Me.Labeling_lblNeighborhoodMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Labeling_lblNeighborhoodMode.TextIdent = "LabelNeighborhoodMode"
        Me.Labeling_lblNeighborhoodMode.TransparentBackground = True
        Me.Labeling_lblNeighborhoodMode.UnitNo = -1
        '
        'Labeling_vsLabelNo
        '
        Me.Labeling_vsLabelNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.Labeling_vsLabelNo.DataIdent = ""
        Me.Labeling_vsLabelNo.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_vsLabelNo.DecimalDigits = 0
        Me.Labeling_vsLabelNo.Interval = 100
        Me.Labeling_vsLabelNo.Location = New System.Drawing.Point(216, 115)
        ' DecimalDigits 0 with MinValue 0 and MaxValue 9999 limits this to whole numbers 0 to
        ' 9999. Each push moves it by PushChange 1, and it starts at Value 0.
        Me.Labeling_vsLabelNo.MaxValue = 9999.0R
        Me.Labeling_vsLabelNo.MinValue = 0.0R
        Me.Labeling_vsLabelNo.Name = "Labeling_vsLabelNo"
        Me.Labeling_vsLabelNo.PushChange = 1.0R
        Me.Labeling_vsLabelNo.PushMargin = 500
        Me.Labeling_vsLabelNo.RefreshWindow = Me.imgMain
        Me.Labeling_vsLabelNo.Size = New System.Drawing.Size(130, 25)
        Me.Labeling_vsLabelNo.StopChangeEvent = True
        Me.Labeling_vsLabelNo.TabIndex = 94
        Me.Labeling_vsLabelNo.Text = "ValueSetControl1"
        Me.Labeling_vsLabelNo.TextIdent = ""
        Me.Labeling_vsLabelNo.TransparentBackground = True
        Me.Labeling_vsLabelNo.UnitNo = -1
        Me.Labeling_vsLabelNo.Value = 0.0R
        '
        'Labeling_btnMeasure
        '
        Me.Labeling_btnMeasure.BorderColor = System.Drawing.Color.Empty
        ' MOMENT is the button style chosen for this control.
        Me.Labeling_btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.MOMENT
        Me.Labeling_btnMeasure.DataIdent = ""
        Me.Labeling_btnMeasure.DataType = FZ_CustomControl.DATATYPE.LABEL
        Me.Labeling_btnMeasure.DropDownMenu = Nothing
        Me.Labeling_btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_btnMeasure.Icon = Nothing
        Me.Labeling_btnMeasure.IconDisabled = Nothing
        Me.Labeling_btnMeasure.ImageDisabled = Nothing
        Me.Labeling_btnMeasure.ImageEnabledOFF = Nothing
        Me.Labeling_btnMeasure.ImageEnabledON = Nothing
        ' Y comes from ButtonOKY3 rather than a literal, so the button moves with that value. That
        ' value must hold what is intended by the time this method runs.
        Me.Labeling_btnMeasure.Location = New System.Drawing.Point(19, ButtonOKY3)
        Me.Labeling_btnMeasure.Name = "Labeling_btnMeasure"
        Me.Labeling_btnMeasure.RefreshWindow = Nothing
        Me.Labeling_btnMeasure.Size = New System.Drawing.Size(80, 40)
        Me.Labeling_btnMeasure.StopChangeEvent = True
        Me.Labeling_btnMeasure.TabIndex = 93
        Me.Labeling_btnMeasure.Text = "閉じる"
        Me.Labeling_btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Labeling_btnMeasure.TextIdent = "Measure"
        Me.Labeling_btnMeasure.TransparentBackground = False
        Me.Labeling_btnMeasure.UnitNo = -1
        '
        'Labeling_cbSelect
        '
        Me.Labeling_cbSelect.DataIdent = ""
        Me.Labeling_cbSelect.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_cbSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_cbSelect.Location = New System.Drawing.Point(9, 67)
        Me.Labeling_cbSelect.Name = "Labeling_cbSelect"
        Me.Labeling_cbSelect.RefreshWindow = Me.imgMain
        Me.Labeling_cbSelect.Size = New System.Drawing.Size(320, 22)
        Me.Labeling_cbSelect.TabIndex = 92
        Me.Labeling_cbSelect.Text = "穴埋め処理"
        Me.Labeling_cbSelect.TextIdent = "LabelSelect"
        Me.Labeling_cbSelect.UnitNo = -1
        ' Unchecked maps to 0 and checked to 1 under this check box's DataType NUMBER.
        Me.Labeling_cbSelect.ValueOff = 0
        Me.Labeling_cbSelect.ValueOn = 1
        '
        'Labeling_cbCond
        '
        Me.Labeling_cbCond.DataIdent = "imageKind"
        ' Labeling_cbCond and Labeling_cbOutput both name the key imageKind and carry identical
        ' four-item lists. A given index therefore denotes the same entry in either combo; change
        ' both lists together.
        Me.Labeling_cbCond.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_cbCond.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Item order fixes the indices 0 to 3. Inserting or reordering entries changes which entry
        ' a stored number selects.
        Me.Labeling_cbCond.Items.AddRange(New Object() {"##MeasureImage", "##ExtractImage", "##ExtractImage_Select", "##ExtractImage_Bin"})
        ' The combo sits at y 426 with its label Labeling_lblCond at y 430. The output combo at y
        ' 460 pairs with its label at y 464 in the same 4 px offset.
        Me.Labeling_cbCond.Location = New System.Drawing.Point(203, 426)
        Me.Labeling_cbCond.Name = "Labeling_cbCond"
        Me.Labeling_cbCond.RefreshWindow = Me.imgMain
        Me.Labeling_cbCond.Size = New System.Drawing.Size(140, 21)
        Me.Labeling_cbCond.TabIndex = 91
        Me.Labeling_cbCond.UnitNo = -1
        '
        'Labeling_cbOutput
        '
        Me.Labeling_cbOutput.DataIdent = "imageKind"
        Me.Labeling_cbOutput.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_cbOutput.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_cbOutput.Items.AddRange(New Object() {"##MeasureImage", "##ExtractImage", "##ExtractImage_Select", "##ExtractImage_Bin"})
        Me.Labeling_cbOutput.Location = New System.Drawing.Point(158, 460)
        Me.Labeling_cbOutput.Name = "Labeling_cbOutput"
        Me.Labeling_cbOutput.RefreshWindow = Me.imgMain
        Me.Labeling_cbOutput.Size = New System.Drawing.Size(192, 21)
        Me.Labeling_cbOutput.TabIndex = 90
        Me.Labeling_cbOutput.UnitNo = -1
        '
        'Labeling_lblOutput
        '
        Me.Labeling_lblOutput.DataIdent = ""
        Me.Labeling_lblOutput.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.Labeling_lblOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_lblOutput.Location = New System.Drawing.Point(8, 464)
        Me.Labeling_lblOutput.Name = "Labeling_lblOutput"
        Me.Labeling_lblOutput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Labeling_lblOutput.RefreshWindow = Nothing
        Me.Labeling_lblOutput.Size = New System.Drawing.Size(138, 18)
        Me.Labeling_lblOutput.StopChangeEvent = True
        Me.Labeling_lblOutput.TabIndex = 89
        Me.Labeling_lblOutput.Text = "画像種類 :"
        Me.Labeling_lblOutput.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Labeling_lblOutput.TextIdent = "OutputImage"
        Me.Labeling_lblOutput.TransparentBackground = True
        Me.Labeling_lblOutput.UnitNo = -1
        '
        'Labeling_lblCond
        '
        Me.Labeling_lblCond.DataIdent = ""
        Me.Labeling_lblCond.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.Labeling_lblCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_lblCond.Location = New System.Drawing.Point(35, 430)
        Me.Labeling_lblCond.Name = "Labeling_lblCond"
        Me.Labeling_lblCond.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Labeling_lblCond.RefreshWindow = Nothing
        Me.Labeling_lblCond.Size = New System.Drawing.Size(168, 16)
        Me.Labeling_lblCond.StopChangeEvent = True
        Me.Labeling_lblCond.TabIndex = 88
        Me.Labeling_lblCond.Text = "ラベル最大数:"
        Me.Labeling_lblCond.TextAlign = System.Drawing.ContentAlignment.TopLeft
        ' Shares both Text and TextIdent with LabelEx2, which sits at y 161.
        Me.Labeling_lblCond.TextIdent = "grpExtCondition"
        Me.Labeling_lblCond.TransparentBackground = True
        Me.Labeling_lblCond.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(8, 161)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(168, 16)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 87
        Me.LabelEx2.Text = "ラベル最大数:"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "grpExtCondition"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'Labeling_cbExt3
        '
        Me.Labeling_cbExt3.DataIdent = "filterCond2"
        ' Control numbers are 1-based and keys are 0-based. Ext1 uses filterCond0, Ext2
        ' filterCond1 and Ext3 filterCond2, and the limit boxes follow with
        ' lowerFilter0/upperFilter0 through lowerFilter2/upperFilter2.
        Me.Labeling_cbExt3.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_cbExt3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbExt3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Eleven items make the indices run 0 to 10, with index 0 the first entry. The three
        ' condition lists are identical, so a given index means the same entry in each.
        Me.Labeling_cbExt3.Items.AddRange(New Object() {"##NonSelected", "##Area", "##GravityX", "##GravityY", "##EllipticAxisRa", "##EllipticAxisRb", "##EllipticAxisRatio", "##SmallestRectWidth", "##SmallestRectHeight", "##SmallestRectCol1", "##SmallestRectRow1"})
        ' The condition combos sit at y 182, 262 and 341, so the three blocks are 80 and 79 px
        ' apart.
        Me.Labeling_cbExt3.Location = New System.Drawing.Point(16, 341)
        Me.Labeling_cbExt3.Name = "Labeling_cbExt3"
        Me.Labeling_cbExt3.RefreshWindow = Me.imgMain
        Me.Labeling_cbExt3.Size = New System.Drawing.Size(165, 21)
        Me.Labeling_cbExt3.TabIndex = 71
        Me.Labeling_cbExt3.UnitNo = -1
        '
        'Labeling_cbExt2
        '
        Me.Labeling_cbExt2.DataIdent = "filterCond1"
        Me.Labeling_cbExt2.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_cbExt2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbExt2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_cbExt2.Items.AddRange(New Object() {"##NonSelected", "##Area", "##GravityX", "##GravityY", "##EllipticAxisRa", "##EllipticAxisRb", "##EllipticAxisRatio", "##SmallestRectWidth", "##SmallestRectHeight", "##SmallestRectCol1", "##SmallestRectRow1"})
        Me.Labeling_cbExt2.Location = New System.Drawing.Point(16, 262)
        Me.Labeling_cbExt2.Name = "Labeling_cbExt2"
        Me.Labeling_cbExt2.RefreshWindow = Me.imgMain
        Me.Labeling_cbExt2.Size = New System.Drawing.Size(165, 21)
        Me.Labeling_cbExt2.TabIndex = 70
        Me.Labeling_cbExt2.UnitNo = -1
        '
        'Labeling_cbExt1
        '
        Me.Labeling_cbExt1.DataIdent = "filterCond0"
        Me.Labeling_cbExt1.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_cbExt1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Labeling_cbExt1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_cbExt1.Items.AddRange(New Object() {"##NonSelected", "##Area", "##GravityX", "##GravityY", "##EllipticAxisRa", "##EllipticAxisRb", "##EllipticAxisRatio", "##SmallestRectWidth", "##SmallestRectHeight", "##SmallestRectCol1", "##SmallestRectRow1"})
        Me.Labeling_cbExt1.Location = New System.Drawing.Point(16, 182)
        Me.Labeling_cbExt1.Name = "Labeling_cbExt1"
        Me.Labeling_cbExt1.RefreshWindow = Me.imgMain
        Me.Labeling_cbExt1.Size = New System.Drawing.Size(165, 21)
        Me.Labeling_cbExt1.TabIndex = 69
        Me.Labeling_cbExt1.UnitNo = -1
        '
        'Labeling_lbxExtV3
        '
        Me.Labeling_lbxExtV3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.Labeling_lbxExtV3.DataIdent = ""
        ' lowerFilter2 and upperFilter2 pair this box with Labeling_cbExt3, whose key is
        ' filterCond2.
        Me.Labeling_lbxExtV3.DataIdentLow = "lowerFilter2"
        Me.Labeling_lbxExtV3.DataIdentUpp = "upperFilter2"
        Me.Labeling_lbxExtV3.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_lbxExtV3.DecimalDigits = 4
        Me.Labeling_lbxExtV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The box sits 50 px below its combo (341 to 391), as V1 does (182 to 232). V2 is 49 px
        ' below (262 to 311).
        Me.Labeling_lbxExtV3.Location = New System.Drawing.Point(62, 391)
        Me.Labeling_lbxExtV3.LowValue = -9.999999999E+06
        ' 9.999999999999E+08 is 999,999,999.9999, the largest value with nine integer digits and
        ' the four decimals set by DecimalDigits. MinValue is its negative.
        Me.Labeling_lbxExtV3.MaxValue = 9.999999999999E+08
        Me.Labeling_lbxExtV3.MinValue = -9.999999999999E+08
        Me.Labeling_lbxExtV3.Name = "Labeling_lbxExtV3"
        Me.Labeling_lbxExtV3.RefreshWindow = Me.imgMain
        Me.Labeling_lbxExtV3.Size = New System.Drawing.Size(280, 20)
        Me.Labeling_lbxExtV3.StopChangeEvent = True
        Me.Labeling_lbxExtV3.TabIndex = 81
        Me.Labeling_lbxExtV3.Text = "LimitBox1"
        Me.Labeling_lbxExtV3.TextIdent = ""
        Me.Labeling_lbxExtV3.TransparentBackground = True
        Me.Labeling_lbxExtV3.UnitNo = -1
        ' UppValue equals MaxValue, so the upper end starts at the top of the range.
        Me.Labeling_lbxExtV3.UppValue = 9.999999999999E+08
        '
        'Labeling_lbxExtV2
        '
        Me.Labeling_lbxExtV2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.Labeling_lbxExtV2.DataIdent = ""
        ' lowerFilter1 and upperFilter1 pair this box with Labeling_cbExt2, whose key is
        ' filterCond1.
        Me.Labeling_lbxExtV2.DataIdentLow = "lowerFilter1"
        Me.Labeling_lbxExtV2.DataIdentUpp = "upperFilter1"
        Me.Labeling_lbxExtV2.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_lbxExtV2.DecimalDigits = 4
        Me.Labeling_lbxExtV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_lbxExtV2.Location = New System.Drawing.Point(62, 311)
        Me.Labeling_lbxExtV2.LowValue = -9.999999999E+06
        Me.Labeling_lbxExtV2.MaxValue = 9.999999999999E+08
        Me.Labeling_lbxExtV2.MinValue = -9.999999999999E+08
        Me.Labeling_lbxExtV2.Name = "Labeling_lbxExtV2"
        Me.Labeling_lbxExtV2.RefreshWindow = Me.imgMain
        Me.Labeling_lbxExtV2.Size = New System.Drawing.Size(280, 20)
        Me.Labeling_lbxExtV2.StopChangeEvent = True
        Me.Labeling_lbxExtV2.TabIndex = 78
        Me.Labeling_lbxExtV2.Text = "LimitBox1"
        Me.Labeling_lbxExtV2.TextIdent = ""
        Me.Labeling_lbxExtV2.TransparentBackground = True
        Me.Labeling_lbxExtV2.UnitNo = -1
        Me.Labeling_lbxExtV2.UppValue = 9.999999999999E+08
        '
        'Labeling_lbxExtV1
        '
        Me.Labeling_lbxExtV1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INPUT_TRACKBAR
        Me.Labeling_lbxExtV1.DataIdent = ""
        ' lowerFilter0 and upperFilter0 pair this box with Labeling_cbExt1, whose key is
        ' filterCond0.
        Me.Labeling_lbxExtV1.DataIdentLow = "lowerFilter0"
        Me.Labeling_lbxExtV1.DataIdentUpp = "upperFilter0"
        Me.Labeling_lbxExtV1.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.Labeling_lbxExtV1.DecimalDigits = 4
        Me.Labeling_lbxExtV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Labeling_lbxExtV1.Location = New System.Drawing.Point(62, 232)
        Me.Labeling_lbxExtV1.LowValue = -9.999999999E+06
        Me.Labeling_lbxExtV1.MaxValue = 9.999999999999E+08
        Me.Labeling_lbxExtV1.MinValue = -9.999999999999E+08
        Me.Labeling_lbxExtV1.Name = "Labeling_lbxExtV1"
        Me.Labeling_lbxExtV1.RefreshWindow = Me.imgMain
        Me.Labeling_lbxExtV1.Size = New System.Drawing.Size(280, 20)
        Me.Labeling_lbxExtV1.StopChangeEvent = True
        Me.Labeling_lbxExtV1.TabIndex = 79
        Me.Labeling_lbxExtV1.Text = "LimitBox1"
        Me.Labeling_lbxExtV1.TextIdent = ""
        Me.Labeling_lbxExtV1.TransparentBackground = True
        Me.Labeling_lbxExtV1.UnitNo = -1
        Me.Labeling_lbxExtV1.UppValue = 9.999999999999E+08
        '
        'Labeling_lblMinNum3
        '
        Me.Labeling_lblMinNum3.DataIdent = ""
        Me.Labeling_lblMinNum3.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.Labeling_lblMinNum3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At y 367 the label lies between Labeling_cbExt3 at y 341 and Labeling_lbxExtV3 at y 391.
        Me.Labeling_lblMinNum3.Location = New System.Drawing.Point(244, 367)
        Me.Labeling_lblMinNum3.Name = "Labeling_lblMinNum3"
        Me.Labeling_lblMinNum3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Labeling_lblMinNum3.RefreshWindow = Nothing
        Me.Labeling_lblMinNum3.Size = New System.Drawing.Size(106, 19)
        Me.Labeling_lblMinNum3.StopChangeEvent = True
        Me.Labeling_lblMinNum3.TabIndex = 82
        ' The text equals the limit boxes' MinValue of -999,999,999.9999, written with four
        ' decimals.
        Me.Labeling_lblMinNum3.Text = "-999999999.9999"
        Me.Labeling_lblMinNum3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Labeling_lblMinNum3.TextIdent = ""
        Me.Labeling_lblMinNum3.TransparentBackground = True
        Me.Labeling_lblMinNum3.UnitNo = -1
        '
        'Labeling_lblMinNum2
        '
        Me.Labeling_lblMinNum2.DataIdent = ""
        Me.Labeling_lblMinNum2.DataType = CType(FZ_CustomControl.DATATYPE.LABEL, FZ_CustomControl.DATATYPE)
        Me.Labeling_lblMinNum2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At y 288 this label is 79 px above Labeling_lblMinNum3 at 367, the same spacing as the
        ' condition blocks. It lies between Labeling_cbExt2 at 262 and Labeling_lbxExtV2 at 311.
        Me.Labeling_lblMinNum2.Location = New System.Drawing.Point(244, 288)
        Me.Labeling_lblMinNum2.Name = "Labeling_lblMinNum2"
        ' Character code 0 is used for PasswordChar here, as on every label in this method.
        Me.Labeling_lblMinNum2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    End Sub

End Class
