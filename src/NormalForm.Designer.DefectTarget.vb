Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this method. Every line dereferences a
    ''' control field, so all the fields used here must already be constructed before this runs, or
    ''' the first property set on a Nothing field throws NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeDefectTarget()

        '均等エンファシス
        Me.EvenEmpha_lbl2.Size = New System.Drawing.Size(250, 21)
        ' StopChangeEvent is set True on every label, slider and spin control in this method. It
        ' is never set on the radio buttons or combo boxes.
        Me.EvenEmpha_lbl2.StopChangeEvent = True
        Me.EvenEmpha_lbl2.TabIndex = 95
        Me.EvenEmpha_lbl2.Text = "変換範囲の最小と最大を設定してください"
        Me.EvenEmpha_lbl2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        ' TextIdent is a key kept apart from the Japanese Text. This key and EvenEmpha_lbl1's key
        ' differ only in the trailing 1 or 2, which pairs the two halves of the instruction
        ' sentence.
        Me.EvenEmpha_lbl2.TextIdent = "labelColAccentaute2"
        Me.EvenEmpha_lbl2.TransparentBackground = True
        ' UnitNo is -1 on every label, slider, radio button, combo box and spin control set up
        ' here. It is not set on any of the group frames.
        Me.EvenEmpha_lbl2.UnitNo = -1

        '
        'EvenEmpha_lblMaxY
        '
        Me.EvenEmpha_lblMaxY.DataIdent = ""
        ' Every label in this method pairs an empty DataIdent with DATATYPE.INVALID. The input
        ' controls use INTEGER, Double or INDEX instead.
        Me.EvenEmpha_lblMaxY.DataType = FZ_CustomControl.DATATYPE.INVALID
        ' The ! suffix makes 8.0 a Single literal, which matches the em-size parameter of
        ' System.Drawing.Font. The two axis-maximum labels use 8 point, smaller than the 10 point
        ' used by most controls here.
        Me.EvenEmpha_lblMaxY.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        ' Max Y sits 16 pixels below Max X (311 against 295) at the same x of 185. The Y-axis
        ' label at (51,311) shares its row, so the Y row reads axis name on the left and maximum
        ' caption on the right.
        Me.EvenEmpha_lblMaxY.Location = New System.Drawing.Point(185, 311)
        Me.EvenEmpha_lblMaxY.Name = "EvenEmpha_lblMaxY"
        Me.EvenEmpha_lblMaxY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblMaxY.RefreshWindow = Nothing
        Me.EvenEmpha_lblMaxY.Size = New System.Drawing.Size(50, 19)
        Me.EvenEmpha_lblMaxY.StopChangeEvent = True
        Me.EvenEmpha_lblMaxY.TabIndex = 110
        Me.EvenEmpha_lblMaxY.Text = "最大値："
        Me.EvenEmpha_lblMaxY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblMaxY.TextIdent = "labelMaxYCol"
        Me.EvenEmpha_lblMaxY.TransparentBackground = True
        Me.EvenEmpha_lblMaxY.UnitNo = -1

        '
        'EvenEmpha_lblMaxX
        '
        Me.EvenEmpha_lblMaxX.DataIdent = ""
        Me.EvenEmpha_lblMaxX.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.EvenEmpha_lblMaxX.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        ' Max X is the upper of the two maximum captions, at y 295. Its 19-pixel height ends at
        ' 314, overlapping the Max Y row that starts at 311 by 3 pixels of box height only.
        Me.EvenEmpha_lblMaxX.Location = New System.Drawing.Point(185, 295)
        Me.EvenEmpha_lblMaxX.Name = "EvenEmpha_lblMaxX"
        Me.EvenEmpha_lblMaxX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblMaxX.RefreshWindow = Nothing
        Me.EvenEmpha_lblMaxX.Size = New System.Drawing.Size(50, 19)
        Me.EvenEmpha_lblMaxX.StopChangeEvent = True
        Me.EvenEmpha_lblMaxX.TabIndex = 109
        Me.EvenEmpha_lblMaxX.Text = "最大値："
        Me.EvenEmpha_lblMaxX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblMaxX.TextIdent = "labelMaxXCol"
        Me.EvenEmpha_lblMaxX.TransparentBackground = True
        Me.EvenEmpha_lblMaxX.UnitNo = -1

        '
        'EvenEmpha_lblAxisY
        '
        Me.EvenEmpha_lblAxisY.DataIdent = ""
        Me.EvenEmpha_lblAxisY.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.EvenEmpha_lblAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.EvenEmpha_lblAxisY.Location = New System.Drawing.Point(51, 311)
        Me.EvenEmpha_lblAxisY.Name = "EvenEmpha_lblAxisY"
        Me.EvenEmpha_lblAxisY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblAxisY.RefreshWindow = Nothing
        ' At 36x15 the axis caption is smaller than the 50x19 maximum captions beside it, since it
        ' holds only the two-character "Y軸" text.
        Me.EvenEmpha_lblAxisY.Size = New System.Drawing.Size(36, 15)
        Me.EvenEmpha_lblAxisY.StopChangeEvent = True
        Me.EvenEmpha_lblAxisY.TabIndex = 106
        Me.EvenEmpha_lblAxisY.Text = "Y軸"
        Me.EvenEmpha_lblAxisY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblAxisY.TextIdent = "labelAxisYCol"
        Me.EvenEmpha_lblAxisY.TransparentBackground = True
        Me.EvenEmpha_lblAxisY.UnitNo = -1

        '
        'EvenEmpha_lblMax
        '
        Me.EvenEmpha_lblMax.DataIdent = ""
        Me.EvenEmpha_lblMax.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.EvenEmpha_lblMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The minimum caption at y 356 and the maximum caption at y 384 are 28 pixels apart. Both
        ' sit in a left column below the change-range caption at y 331, and each ends at x 86 (18
        ' + 68), just before x 87 where the change-range caption ends (7 + 80).
        Me.EvenEmpha_lblMax.Location = New System.Drawing.Point(18, 384)
        Me.EvenEmpha_lblMax.Name = "EvenEmpha_lblMax"
        Me.EvenEmpha_lblMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblMax.RefreshWindow = Nothing
        Me.EvenEmpha_lblMax.Size = New System.Drawing.Size(68, 19)
        Me.EvenEmpha_lblMax.StopChangeEvent = True
        Me.EvenEmpha_lblMax.TabIndex = 105
        Me.EvenEmpha_lblMax.Text = "最大："
        Me.EvenEmpha_lblMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblMax.TextIdent = "labelMaxCol"
        Me.EvenEmpha_lblMax.TransparentBackground = True
        Me.EvenEmpha_lblMax.UnitNo = -1

        '
        'EvenEmpha_lblMin
        '
        Me.EvenEmpha_lblMin.DataIdent = ""
        Me.EvenEmpha_lblMin.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.EvenEmpha_lblMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.EvenEmpha_lblMin.Location = New System.Drawing.Point(18, 356)
        Me.EvenEmpha_lblMin.Name = "EvenEmpha_lblMin"
        Me.EvenEmpha_lblMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblMin.RefreshWindow = Nothing
        Me.EvenEmpha_lblMin.Size = New System.Drawing.Size(68, 19)
        Me.EvenEmpha_lblMin.StopChangeEvent = True
        Me.EvenEmpha_lblMin.TabIndex = 104
        Me.EvenEmpha_lblMin.Text = "最小："
        Me.EvenEmpha_lblMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblMin.TextIdent = "labelMinCol"
        Me.EvenEmpha_lblMin.TransparentBackground = True
        Me.EvenEmpha_lblMin.UnitNo = -1

        '
        'EvenEmpha_lblChangeRange
        '
        Me.EvenEmpha_lblChangeRange.DataIdent = ""
        Me.EvenEmpha_lblChangeRange.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.EvenEmpha_lblChangeRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The change-range caption ("変化範囲") is 80 wide, wider than the 68-pixel Min and Max
        ' captions under it, because its text is one character longer.
        Me.EvenEmpha_lblChangeRange.Location = New System.Drawing.Point(7, 331)
        Me.EvenEmpha_lblChangeRange.Name = "EvenEmpha_lblChangeRange"
        Me.EvenEmpha_lblChangeRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblChangeRange.RefreshWindow = Nothing
        Me.EvenEmpha_lblChangeRange.Size = New System.Drawing.Size(80, 19)
        Me.EvenEmpha_lblChangeRange.StopChangeEvent = True
        Me.EvenEmpha_lblChangeRange.TabIndex = 99
        Me.EvenEmpha_lblChangeRange.Text = "変化範囲："
        Me.EvenEmpha_lblChangeRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblChangeRange.TextIdent = "labelChangeRangeCol"
        Me.EvenEmpha_lblChangeRange.TransparentBackground = True
        Me.EvenEmpha_lblChangeRange.UnitNo = -1

        '
        'EvenEmpha_lbl1
        '
        Me.EvenEmpha_lbl1.DataIdent = ""
        Me.EvenEmpha_lbl1.DataType = FZ_CustomControl.DATATYPE.INVALID
        ' This label uses 9 point, between the 8 point axis captions and the 10 point used
        ' elsewhere. At 280 wide starting at x 33 it ends at x 313.
        Me.EvenEmpha_lbl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.EvenEmpha_lbl1.Location = New System.Drawing.Point(33, 36)
        Me.EvenEmpha_lbl1.Name = "EvenEmpha_lbl1"
        Me.EvenEmpha_lbl1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lbl1.RefreshWindow = Nothing
        Me.EvenEmpha_lbl1.Size = New System.Drawing.Size(280, 19)
        Me.EvenEmpha_lbl1.StopChangeEvent = True
        Me.EvenEmpha_lbl1.TabIndex = 94
        ' The text, "so as to bracket the peak shown in the histogram area", is the first half of
        ' the sentence completed by EvenEmpha_lbl2.
        Me.EvenEmpha_lbl1.Text = "ヒストグラムエリアに表示される山を挟むように"
        Me.EvenEmpha_lbl1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lbl1.TextIdent = "labelColAccentaute1"
        Me.EvenEmpha_lbl1.TransparentBackground = True
        Me.EvenEmpha_lbl1.UnitNo = -1

        '
        'EvenEmpha_lblNor
        '
        Me.EvenEmpha_lblNor.DataIdent = ""
        Me.EvenEmpha_lblNor.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.EvenEmpha_lblNor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The normalization-method caption ("正規化方法") starts the top row at (5,20). It ends at x
        ' 110, just left of the min/max radio button at x 113. The specified-value radio button at
        ' x 264 comes last in that row.
        Me.EvenEmpha_lblNor.Location = New System.Drawing.Point(5, 20)
        Me.EvenEmpha_lblNor.Name = "EvenEmpha_lblNor"
        Me.EvenEmpha_lblNor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.EvenEmpha_lblNor.RefreshWindow = Nothing
        Me.EvenEmpha_lblNor.Size = New System.Drawing.Size(105, 15)
        Me.EvenEmpha_lblNor.StopChangeEvent = True
        Me.EvenEmpha_lblNor.TabIndex = 93
        Me.EvenEmpha_lblNor.Text = "正規化方法："
        Me.EvenEmpha_lblNor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.EvenEmpha_lblNor.TextIdent = "labelNorCol"
        Me.EvenEmpha_lblNor.TransparentBackground = True
        Me.EvenEmpha_lblNor.UnitNo = -1

        '
        'EvenEmpha_rdoAssign
        '
        Me.EvenEmpha_rdoAssign.Checked = True
        Me.EvenEmpha_rdoAssign.DataIdent = ""
        Me.EvenEmpha_rdoAssign.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.EvenEmpha_rdoAssign.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.EvenEmpha_rdoAssign.Location = New System.Drawing.Point(264, 19)
        Me.EvenEmpha_rdoAssign.Name = "EvenEmpha_rdoAssign"
        Me.EvenEmpha_rdoAssign.RefreshWindow = Nothing
        Me.EvenEmpha_rdoAssign.Size = New System.Drawing.Size(64, 20)
        ' TabIndex 2 puts this button after EvenEmpha_rdoMaxMin's 1 in keyboard order, matching
        ' their left-to-right placement (x 113 then x 264).
        Me.EvenEmpha_rdoAssign.TabIndex = 2
        Me.EvenEmpha_rdoAssign.TabStop = True
        Me.EvenEmpha_rdoAssign.Text = "指定値"
        Me.EvenEmpha_rdoAssign.TextIdent = "radioAssignCol"
        Me.EvenEmpha_rdoAssign.TransparentBackground = True
        Me.EvenEmpha_rdoAssign.UnitNo = -1
        Me.EvenEmpha_rdoAssign.Value = 0

        '
        'EvenEmpha_rdoMaxMin
        '
        Me.EvenEmpha_rdoMaxMin.Checked = True
        Me.EvenEmpha_rdoMaxMin.DataIdent = ""
        Me.EvenEmpha_rdoMaxMin.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.EvenEmpha_rdoMaxMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.EvenEmpha_rdoMaxMin.Location = New System.Drawing.Point(113, 19)
        Me.EvenEmpha_rdoMaxMin.Name = "EvenEmpha_rdoMaxMin"
        Me.EvenEmpha_rdoMaxMin.RefreshWindow = Nothing
        Me.EvenEmpha_rdoMaxMin.Size = New System.Drawing.Size(160, 20)
        Me.EvenEmpha_rdoMaxMin.TabIndex = 1
        Me.EvenEmpha_rdoMaxMin.TabStop = True
        Me.EvenEmpha_rdoMaxMin.Text = "画像中の最大最小値"
        Me.EvenEmpha_rdoMaxMin.TextIdent = "radioMaxMinCol"
        Me.EvenEmpha_rdoMaxMin.TransparentBackground = True
        Me.EvenEmpha_rdoMaxMin.UnitNo = -1
        ' Value 1 marks the "maximum and minimum in the image" option ("画像中の最大最小値"). At 160 wide
        ' it is the widest control in the top row.
        Me.EvenEmpha_rdoMaxMin.Value = 1

        '
        'EvenEmpha_ssMaskSize
        '
        Me.EvenEmpha_ssMaskSize.DataIdent = "evenLevel"
        Me.EvenEmpha_ssMaskSize.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.EvenEmpha_ssMaskSize.DecimalDigits = 0
        Me.EvenEmpha_ssMaskSize.Interval = 10
        Me.EvenEmpha_ssMaskSize.LargeChange = 10.0!
        Me.EvenEmpha_ssMaskSize.Location = New System.Drawing.Point(37, 21)
        Me.EvenEmpha_ssMaskSize.MaxValue = 64.0!
        Me.EvenEmpha_ssMaskSize.Measurement = 64.0!
        ' The lower bound of 1 keeps the mask-size value above zero. With TickFrequency 10, ticks
        ' fall every 10 units across 1 to 64, giving about seven marks.
        Me.EvenEmpha_ssMaskSize.MinValue = 1.0!
        Me.EvenEmpha_ssMaskSize.Name = "EvenEmpha_ssMaskSize"
        Me.EvenEmpha_ssMaskSize.PushMargin = 500
        Me.EvenEmpha_ssMaskSize.RefreshWindow = Nothing
        Me.EvenEmpha_ssMaskSize.Size = New System.Drawing.Size(300, 70)
        ' SliderStyle Slider and TrackBarOnly False are the same on every slider in this method.
        ' TickStyle uses the Windows Forms BottomRight value, which places tick marks below a
        ' horizontal bar.
        Me.EvenEmpha_ssMaskSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Slider
        Me.EvenEmpha_ssMaskSize.SmallChange = 1.0!
        Me.EvenEmpha_ssMaskSize.StopChangeEvent = True
        Me.EvenEmpha_ssMaskSize.TabIndex = 26
        Me.EvenEmpha_ssMaskSize.TabStop = False
        Me.EvenEmpha_ssMaskSize.TextIdent = "silderMaskSizeCol"
        Me.EvenEmpha_ssMaskSize.TickFrequency = 10.0!
        Me.EvenEmpha_ssMaskSize.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.EvenEmpha_ssMaskSize.Title = "マスクサイズ："
        Me.EvenEmpha_ssMaskSize.TrackBarOnly = False
        Me.EvenEmpha_ssMaskSize.TransparentBackground = True
        Me.EvenEmpha_ssMaskSize.UnitNo = -1

        '==================================================================================
        '欠陥検出

        Me.grpDefect.Controls.Add(Me.Defect_ssGain)
        Me.grpDefect.Controls.Add(Me.Defect_grpMaskSetting)
        Me.grpDefect.Controls.Add(Me.Defect_grpMode)
        Me.grpDefect.Controls.Add(Me.Defect_cmbFilterType)
        Me.grpDefect.Controls.Add(Me.Defect_lblFilterType)
        Me.grpDefect.Controls.Add(Me.Defect_grpNoise)
        Me.grpDefect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDefect.FrameWidth = 2
        Me.grpDefect.Location = New System.Drawing.Point(338, 89)
        Me.grpDefect.Name = "grpDefect"
        ' 524 pixels of height fits the stacked children: the mode frame spans y 45 to 95, the
        ' mask frame 94 to 260, the noise frame 266 to 392, and the gain slider 399 to 469.
        Me.grpDefect.Size = New System.Drawing.Size(366, 524)
        Me.grpDefect.TabIndex = 16
        Me.grpDefect.TextIdent = "Defect"
        Me.grpDefect.TitleColor = System.Drawing.Color.Black
        Me.grpDefect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDefect.TitleText = "欠陥フィルタ"
        Me.grpDefect.TransparentBackground = False
        ' The group starts hidden, and a hidden parent hides all its children regardless of their
        ' own Visible values. None of the defect controls appear until this group's Visible
        ' becomes True.
        Me.grpDefect.Visible = False
        '
        'Defect_ssGain
        '
        Me.Defect_ssGain.DataIdent = "gain_double"
        Me.Defect_ssGain.DataType = FZ_CustomControl.DATATYPE.Double
        Me.Defect_ssGain.DecimalDigits = 1
        Me.Defect_ssGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_ssGain.Interval = 10
        Me.Defect_ssGain.LargeChange = 10.0!
        Me.Defect_ssGain.Location = New System.Drawing.Point(14, 399)
        Me.Defect_ssGain.MaxValue = 20.0!
        Me.Defect_ssGain.Measurement = 1.0!
        ' The R suffix makes 0.1 a Double literal, while the maximum and the other limits in this
        ' method use the Single suffix !.
        Me.Defect_ssGain.MinValue = 0.1R
        Me.Defect_ssGain.Name = "Defect_ssGain"
        Me.Defect_ssGain.PushMargin = 500
        ' Every defect-filter and target input points RefreshWindow at Me.imgMain, while all
        ' labels and the EvenEmpha inputs get Nothing. imgMain must already exist when this line
        ' runs, or Nothing is stored instead.
        Me.Defect_ssGain.RefreshWindow = Me.imgMain
        Me.Defect_ssGain.Size = New System.Drawing.Size(313, 70)
        Me.Defect_ssGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Slider
        Me.Defect_ssGain.SmallChange = 1.0!
        Me.Defect_ssGain.StopChangeEvent = True
        Me.Defect_ssGain.TabIndex = 105
        Me.Defect_ssGain.TabStop = False
        Me.Defect_ssGain.Text = "SliderSet2"
        Me.Defect_ssGain.TextIdent = "Gain"
        Me.Defect_ssGain.TickFrequency = 1.0!
        Me.Defect_ssGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Defect_ssGain.Title = "ゲイン ："
        Me.Defect_ssGain.TrackBarOnly = False
        Me.Defect_ssGain.TransparentBackground = True
        Me.Defect_ssGain.UnitNo = -1
        '
        'Defect_grpMaskSetting
        '
        Me.Defect_grpMaskSetting.Controls.Add(Me.Defect_ssMaskSpace)
        Me.Defect_grpMaskSetting.Controls.Add(Me.Defect_ssMaskRadius)
        Me.Defect_grpMaskSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.Defect_grpMaskSetting.FrameWidth = 2
        Me.Defect_grpMaskSetting.Location = New System.Drawing.Point(9, 94)
        Me.Defect_grpMaskSetting.Name = "Defect_grpMaskSetting"
        Me.Defect_grpMaskSetting.Size = New System.Drawing.Size(332, 166)
        Me.Defect_grpMaskSetting.TabIndex = 106
        Me.Defect_grpMaskSetting.TextIdent = "MaskSetting"
        Me.Defect_grpMaskSetting.TitleColor = System.Drawing.Color.Black
        Me.Defect_grpMaskSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_grpMaskSetting.TitleText = "マスク設定"
        Me.Defect_grpMaskSetting.TransparentBackground = False
        '
        'Defect_ssMaskSpace
        '
        Me.Defect_ssMaskSpace.DataIdent = "maskSpace"
        Me.Defect_ssMaskSpace.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Defect_ssMaskSpace.DecimalDigits = 0
        Me.Defect_ssMaskSpace.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_ssMaskSpace.Interval = 10
        Me.Defect_ssMaskSpace.LargeChange = 10.0!
        Me.Defect_ssMaskSpace.Location = New System.Drawing.Point(5, 84)
        Me.Defect_ssMaskSpace.MaxValue = 32.0!
        Me.Defect_ssMaskSpace.Measurement = 0.0!
        Me.Defect_ssMaskSpace.MinValue = 0.0!
        Me.Defect_ssMaskSpace.Name = "Defect_ssMaskSpace"
        Me.Defect_ssMaskSpace.PushMargin = 500
        Me.Defect_ssMaskSpace.RefreshWindow = Me.imgMain
        Me.Defect_ssMaskSpace.Size = New System.Drawing.Size(313, 70)
        Me.Defect_ssMaskSpace.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Slider
        Me.Defect_ssMaskSpace.SmallChange = 1.0!
        Me.Defect_ssMaskSpace.StopChangeEvent = True
        Me.Defect_ssMaskSpace.TabIndex = 101
        Me.Defect_ssMaskSpace.TabStop = False
        Me.Defect_ssMaskSpace.Text = "SliderSet2"
        Me.Defect_ssMaskSpace.TextIdent = "MaskSpace"
        Me.Defect_ssMaskSpace.TickFrequency = 1.0!
        Me.Defect_ssMaskSpace.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Defect_ssMaskSpace.Title = "マスク作成間隔 ："
        Me.Defect_ssMaskSpace.TrackBarOnly = False
        Me.Defect_ssMaskSpace.TransparentBackground = True
        Me.Defect_ssMaskSpace.UnitNo = -1
        '
        'Defect_ssMaskRadius
        '
        Me.Defect_ssMaskRadius.DataIdent = "maskRadius"
        Me.Defect_ssMaskRadius.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Defect_ssMaskRadius.DecimalDigits = 0
        Me.Defect_ssMaskRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_ssMaskRadius.Interval = 10
        Me.Defect_ssMaskRadius.LargeChange = 10.0!
        Me.Defect_ssMaskRadius.Location = New System.Drawing.Point(5, 20)
        ' The radius shares the 32 upper bound with the spacing slider, but its lower bound is 1.
        ' Its Measurement of 10 sits inside that range rather than at an end.
        Me.Defect_ssMaskRadius.MaxValue = 32.0!
        Me.Defect_ssMaskRadius.Measurement = 10.0!
        Me.Defect_ssMaskRadius.MinValue = 1.0!
        Me.Defect_ssMaskRadius.Name = "Defect_ssMaskRadius"
        Me.Defect_ssMaskRadius.PushMargin = 500
        Me.Defect_ssMaskRadius.RefreshWindow = Me.imgMain
        Me.Defect_ssMaskRadius.Size = New System.Drawing.Size(313, 70)
        Me.Defect_ssMaskRadius.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Slider
        Me.Defect_ssMaskRadius.SmallChange = 1.0!
        Me.Defect_ssMaskRadius.StopChangeEvent = True
        Me.Defect_ssMaskRadius.TabIndex = 100
        Me.Defect_ssMaskRadius.TabStop = False
        Me.Defect_ssMaskRadius.Text = "Defect_ssMaskSpace"
        Me.Defect_ssMaskRadius.TextIdent = "MaskRadius"
        Me.Defect_ssMaskRadius.TickFrequency = 1.0!
        Me.Defect_ssMaskRadius.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Defect_ssMaskRadius.Title = "マスクサイズ ："
        Me.Defect_ssMaskRadius.TrackBarOnly = False
        Me.Defect_ssMaskRadius.TransparentBackground = True
        Me.Defect_ssMaskRadius.UnitNo = -1
        '
        'Defect_grpMode
        '
        Me.Defect_grpMode.Controls.Add(Me.Defect_rdoMode1)
        Me.Defect_grpMode.Controls.Add(Me.Defect_rdoMode0)
        Me.Defect_grpMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.Defect_grpMode.FrameWidth = 2
        Me.Defect_grpMode.Location = New System.Drawing.Point(9, 45)
        Me.Defect_grpMode.Name = "Defect_grpMode"
        ' The frame spans x 9 to 196 and y 45 to 95. It starts below the filter-type row, whose
        ' combo box at y 20 with height 21 ends at 41.
        Me.Defect_grpMode.Size = New System.Drawing.Size(187, 50)
        Me.Defect_grpMode.TabIndex = 107
        Me.Defect_grpMode.TextIdent = "DefectMode"
        Me.Defect_grpMode.TitleColor = System.Drawing.SystemColors.WindowText
        Me.Defect_grpMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_grpMode.TitleText = "処理モード"
        Me.Defect_grpMode.TransparentBackground = False
        '
        'Defect_rdoMode1
        '
        Me.Defect_rdoMode1.Checked = True
        Me.Defect_rdoMode1.DataIdent = "mode"
        Me.Defect_rdoMode1.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Defect_rdoMode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_rdoMode1.Location = New System.Drawing.Point(99, 25)
        Me.Defect_rdoMode1.Name = "Defect_rdoMode1"
        Me.Defect_rdoMode1.RefreshWindow = Me.imgMain
        Me.Defect_rdoMode1.Size = New System.Drawing.Size(78, 18)
        Me.Defect_rdoMode1.TabIndex = 97
        Me.Defect_rdoMode1.TabStop = True
        Me.Defect_rdoMode1.Text = "8近傍"
        Me.Defect_rdoMode1.TextIdent = "Square"
        Me.Defect_rdoMode1.TransparentBackground = True
        Me.Defect_rdoMode1.UnitNo = -1
        Me.Defect_rdoMode1.Value = 1
        '
        'Defect_rdoMode0
        '
        Me.Defect_rdoMode0.Checked = True
        Me.Defect_rdoMode0.DataIdent = "mode"
        Me.Defect_rdoMode0.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Defect_rdoMode0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_rdoMode0.Location = New System.Drawing.Point(7, 25)
        Me.Defect_rdoMode0.Name = "Defect_rdoMode0"
        Me.Defect_rdoMode0.RefreshWindow = Me.imgMain
        Me.Defect_rdoMode0.Size = New System.Drawing.Size(75, 18)
        Me.Defect_rdoMode0.TabIndex = 96
        Me.Defect_rdoMode0.TabStop = True
        Me.Defect_rdoMode0.Text = "4近傍"
        Me.Defect_rdoMode0.TextIdent = "Cross"
        Me.Defect_rdoMode0.TransparentBackground = True
        Me.Defect_rdoMode0.UnitNo = -1
        Me.Defect_rdoMode0.Value = 0
        '
        'Defect_cmbFilterType
        '
        Me.Defect_cmbFilterType.DataIdent = ""
        ' The detection-target-colour choice is a combo box with DATATYPE.INDEX and an empty
        ' DataIdent. It sits at x 192 on the same row as its caption at (13,22).
        Me.Defect_cmbFilterType.DataType = FZ_CustomControl.DATATYPE.INDEX
        Me.Defect_cmbFilterType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Defect_cmbFilterType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_cmbFilterType.Location = New System.Drawing.Point(192, 20)
        Me.Defect_cmbFilterType.Name = "Defect_cmbFilterType"
        Me.Defect_cmbFilterType.RefreshWindow = Me.imgMain
        Me.Defect_cmbFilterType.Size = New System.Drawing.Size(149, 21)
        Me.Defect_cmbFilterType.TabIndex = 95
        Me.Defect_cmbFilterType.UnitNo = -1
        '
        'Defect_lblFilterType
        '
        Me.Defect_lblFilterType.DataIdent = ""
        Me.Defect_lblFilterType.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.Defect_lblFilterType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_lblFilterType.Location = New System.Drawing.Point(13, 22)
        Me.Defect_lblFilterType.Name = "Defect_lblFilterType"
        Me.Defect_lblFilterType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Defect_lblFilterType.RefreshWindow = Nothing
        Me.Defect_lblFilterType.Size = New System.Drawing.Size(184, 17)
        Me.Defect_lblFilterType.StopChangeEvent = True
        Me.Defect_lblFilterType.TabIndex = 12
        Me.Defect_lblFilterType.Text = "検出対象色 :"
        Me.Defect_lblFilterType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Defect_lblFilterType.TextIdent = "FilterType"
        Me.Defect_lblFilterType.TransparentBackground = True
        Me.Defect_lblFilterType.UnitNo = -1
        '
        'Defect_grpNoise
        '
        Me.Defect_grpNoise.Controls.Add(Me.Defect_ssNoiseLevel)
        Me.Defect_grpNoise.Controls.Add(Me.Defect_lblNoise)
        Me.Defect_grpNoise.Controls.Add(Me.Defect_rdoNoise1)
        Me.Defect_grpNoise.Controls.Add(Me.Defect_rdoNoise0)
        Me.Defect_grpNoise.FrameColor = System.Drawing.Color.RoyalBlue
        Me.Defect_grpNoise.FrameWidth = 2
        Me.Defect_grpNoise.Location = New System.Drawing.Point(9, 266)
        Me.Defect_grpNoise.Name = "Defect_grpNoise"
        Me.Defect_grpNoise.Size = New System.Drawing.Size(332, 126)
        Me.Defect_grpNoise.TabIndex = 108
        Me.Defect_grpNoise.TextIdent = "Noise"
        Me.Defect_grpNoise.TitleColor = System.Drawing.SystemColors.WindowText
        Me.Defect_grpNoise.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_grpNoise.TitleText = "ノイズ除去"
        Me.Defect_grpNoise.TransparentBackground = False
        '
        'Defect_ssNoiseLevel
        '
        Me.Defect_ssNoiseLevel.DataIdent = "noiseLevel"
        Me.Defect_ssNoiseLevel.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Defect_ssNoiseLevel.DecimalDigits = 0
        Me.Defect_ssNoiseLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_ssNoiseLevel.Interval = 10
        Me.Defect_ssNoiseLevel.LargeChange = 10.0!
        Me.Defect_ssNoiseLevel.Location = New System.Drawing.Point(5, 49)
        ' The noise-removal level is a whole number from 0 to 128, with Measurement 0 at the lower
        ' bound. TickFrequency 4 divides 0..128 into 32 steps, giving 33 tick positions.
        Me.Defect_ssNoiseLevel.MaxValue = 128.0!
        Me.Defect_ssNoiseLevel.Measurement = 0.0!
        Me.Defect_ssNoiseLevel.MinValue = 0.0!
        Me.Defect_ssNoiseLevel.Name = "Defect_ssNoiseLevel"
        Me.Defect_ssNoiseLevel.PushMargin = 500
        Me.Defect_ssNoiseLevel.RefreshWindow = Me.imgMain
        Me.Defect_ssNoiseLevel.Size = New System.Drawing.Size(313, 70)
        Me.Defect_ssNoiseLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Slider
        Me.Defect_ssNoiseLevel.SmallChange = 1.0!
        Me.Defect_ssNoiseLevel.StopChangeEvent = True
        Me.Defect_ssNoiseLevel.TabIndex = 104
        Me.Defect_ssNoiseLevel.TabStop = False
        Me.Defect_ssNoiseLevel.Text = "SliderSet2"
        Me.Defect_ssNoiseLevel.TextIdent = "NoiseLevel"
        Me.Defect_ssNoiseLevel.TickFrequency = 4.0!
        Me.Defect_ssNoiseLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Defect_ssNoiseLevel.Title = "ノイズ除去レベル ："
        Me.Defect_ssNoiseLevel.TrackBarOnly = False
        Me.Defect_ssNoiseLevel.TransparentBackground = True
        Me.Defect_ssNoiseLevel.UnitNo = -1
        '
        'Defect_lblNoise
        '
        Me.Defect_lblNoise.DataIdent = ""
        Me.Defect_lblNoise.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.Defect_lblNoise.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The caption at (5,26) is 113 wide and ends at x 118. The "off" radio button starts at x
        ' 124 and the "on" radio button at x 206 on the same row.
        Me.Defect_lblNoise.Location = New System.Drawing.Point(5, 26)
        Me.Defect_lblNoise.Name = "Defect_lblNoise"
        Me.Defect_lblNoise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Defect_lblNoise.RefreshWindow = Nothing
        Me.Defect_lblNoise.Size = New System.Drawing.Size(113, 17)
        Me.Defect_lblNoise.StopChangeEvent = True
        Me.Defect_lblNoise.TabIndex = 27
        Me.Defect_lblNoise.Text = "ノイズ除去処理 :"
        Me.Defect_lblNoise.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Defect_lblNoise.TextIdent = "lblNoise"
        Me.Defect_lblNoise.TransparentBackground = True
        Me.Defect_lblNoise.UnitNo = -1
        '
        'Defect_rdoNoise1
        '
        Me.Defect_rdoNoise1.Checked = True
        ' Both noise radio buttons use DataIdent "noise" with DATATYPE.INTEGER. Value 1 is "する"
        ' (on, key NoiseON) and Value 0 is "しない" (off, key NoiseOFF).
        Me.Defect_rdoNoise1.DataIdent = "noise"
        Me.Defect_rdoNoise1.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Defect_rdoNoise1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_rdoNoise1.Location = New System.Drawing.Point(206, 26)
        Me.Defect_rdoNoise1.Name = "Defect_rdoNoise1"
        Me.Defect_rdoNoise1.RefreshWindow = Me.imgMain
        Me.Defect_rdoNoise1.Size = New System.Drawing.Size(58, 18)
        Me.Defect_rdoNoise1.TabIndex = 103
        Me.Defect_rdoNoise1.TabStop = True
        Me.Defect_rdoNoise1.Text = "する"
        Me.Defect_rdoNoise1.TextIdent = "NoiseON"
        Me.Defect_rdoNoise1.TransparentBackground = True
        Me.Defect_rdoNoise1.UnitNo = -1
        Me.Defect_rdoNoise1.Value = 1
        '
        'Defect_rdoNoise0
        '
        Me.Defect_rdoNoise0.Checked = True
        Me.Defect_rdoNoise0.DataIdent = "noise"
        Me.Defect_rdoNoise0.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.Defect_rdoNoise0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Defect_rdoNoise0.Location = New System.Drawing.Point(124, 25)
        Me.Defect_rdoNoise0.Name = "Defect_rdoNoise0"
        Me.Defect_rdoNoise0.RefreshWindow = Me.imgMain
        Me.Defect_rdoNoise0.Size = New System.Drawing.Size(74, 18)
        Me.Defect_rdoNoise0.TabIndex = 102
        Me.Defect_rdoNoise0.TabStop = True
        Me.Defect_rdoNoise0.Text = "しない"
        Me.Defect_rdoNoise0.TextIdent = "NoiseOFF"
        Me.Defect_rdoNoise0.TransparentBackground = True
        Me.Defect_rdoNoise0.UnitNo = -1
        Me.Defect_rdoNoise0.Value = 0

        '==================================================================================

        Me.grpTarget.Controls.Add(Me.cbUnitImage2)
        Me.grpTarget.Controls.Add(Me.cbUnitImage)
        Me.grpTarget.Controls.Add(Me.vsTargetUnit2)
        Me.grpTarget.Controls.Add(Me.vsTargetUnit)
        Me.grpTarget.Controls.Add(Me.lblTargetUnit2)
        Me.grpTarget.Controls.Add(Me.lblTargetUnit)
        Me.grpTarget.Controls.Add(Me.cmbFilterImage2)
        Me.grpTarget.Controls.Add(Me.LabelEx1)
        Me.grpTarget.Controls.Add(Me.LabelEx3)
        Me.grpTarget.Controls.Add(Me.cmbTargetImage2)
        Me.grpTarget.Controls.Add(Me.LabelEx4)
        Me.grpTarget.Controls.Add(Me.cmbFilterImage)
        Me.grpTarget.Controls.Add(Me.lblFilterResultImage1)
        Me.grpTarget.Controls.Add(Me.lblSaveReduceImage1)
        Me.grpTarget.Controls.Add(Me.cmbTargetImage)
        Me.grpTarget.Controls.Add(Me.lblTargetImage1)
        Me.grpTarget.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTarget.FrameWidth = 2
        Me.grpTarget.Location = New System.Drawing.Point(45, 100)
        Me.grpTarget.Name = "grpTarget"
        ' The height comes from the PanelTargetY2 member, not a literal. Windows Forms clips
        ' children to their parent, so a value under 217 would cut off cmbFilterImage2, whose
        ' bottom is at 196 + 21.
        Me.grpTarget.Size = New System.Drawing.Size(366, PanelTargetY2)
        Me.grpTarget.TabIndex = 17
        Me.grpTarget.TextIdent = "FiltRegion"
        Me.grpTarget.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTarget.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTarget.TitleText = "前処理対象"
        ' Unlike grpDefect, this frame sets TransparentBackground True. Like grpDefect, it starts
        ' hidden along with all sixteen of its children.
        Me.grpTarget.TransparentBackground = True
        Me.grpTarget.Visible = False
        '
        'cbUnitImage2
        '
        Me.cbUnitImage2.DataIdent = ""
        Me.cbUnitImage2.DataType = FZ_CustomControl.DATATYPE.INDEX
        Me.cbUnitImage2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbUnitImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbUnitImage2.Location = New System.Drawing.Point(175, 148)
        Me.cbUnitImage2.Name = "cbUnitImage2"
        Me.cbUnitImage2.RefreshWindow = Me.imgMain
        Me.cbUnitImage2.Size = New System.Drawing.Size(179, 21)
        Me.cbUnitImage2.TabIndex = 28
        Me.cbUnitImage2.UnitNo = -1
        '
        'cbUnitImage
        '
        Me.cbUnitImage.DataIdent = "targetUnit00"
        Me.cbUnitImage.DataType = FZ_CustomControl.DATATYPE.INDEX
        Me.cbUnitImage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbUnitImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The 179-pixel width puts the right edge at x 354, inside the frame's width of 366. Every
        ' input in this frame shares that x of 175 and that width.
        Me.cbUnitImage.Location = New System.Drawing.Point(175, 45)
        Me.cbUnitImage.Name = "cbUnitImage"
        Me.cbUnitImage.RefreshWindow = Me.imgMain
        Me.cbUnitImage.Size = New System.Drawing.Size(179, 21)
        Me.cbUnitImage.TabIndex = 27
        Me.cbUnitImage.UnitNo = -1
        '
        'vsTargetUnit2
        '
        Me.vsTargetUnit2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Div1
        Me.vsTargetUnit2.DataIdent = ""
        Me.vsTargetUnit2.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.vsTargetUnit2.DecimalDigits = 0
        Me.vsTargetUnit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vsTargetUnit2.Interval = 1
        Me.vsTargetUnit2.Location = New System.Drawing.Point(175, 170)
        Me.vsTargetUnit2.MaxValue = 9999.0!
        Me.vsTargetUnit2.MinValue = 0.0!
        Me.vsTargetUnit2.Name = "vsTargetUnit2"
        Me.vsTargetUnit2.PushChange = 1.0!
        Me.vsTargetUnit2.PushMargin = 500
        Me.vsTargetUnit2.RefreshWindow = Me.imgMain
        Me.vsTargetUnit2.Size = New System.Drawing.Size(179, 25)
        Me.vsTargetUnit2.StopChangeEvent = True
        Me.vsTargetUnit2.TabIndex = 23
        Me.vsTargetUnit2.Tag = ""
        Me.vsTargetUnit2.TextIdent = ""
        Me.vsTargetUnit2.TransparentBackground = True
        Me.vsTargetUnit2.UnitNo = -1
        Me.vsTargetUnit2.Value = 0.0!
        '
        'vsTargetUnit
        '
        Me.vsTargetUnit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Div1
        ' The first-set spin control carries DataIdent "targetNo00". Its limits, step settings and
        ' starting Value 0 match vsTargetUnit2 exactly.
        Me.vsTargetUnit.DataIdent = "targetNo00"
        Me.vsTargetUnit.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.vsTargetUnit.DecimalDigits = 0
        Me.vsTargetUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vsTargetUnit.Interval = 1
        Me.vsTargetUnit.Location = New System.Drawing.Point(175, 68)
        Me.vsTargetUnit.MaxValue = 9999.0!
        Me.vsTargetUnit.MinValue = 0.0!
        Me.vsTargetUnit.Name = "vsTargetUnit"
        Me.vsTargetUnit.PushChange = 1.0!
        Me.vsTargetUnit.PushMargin = 500
        Me.vsTargetUnit.RefreshWindow = Me.imgMain
        Me.vsTargetUnit.Size = New System.Drawing.Size(179, 25)
        Me.vsTargetUnit.StopChangeEvent = True
        Me.vsTargetUnit.TabIndex = 23
        Me.vsTargetUnit.Tag = ""
        Me.vsTargetUnit.TextIdent = ""
        Me.vsTargetUnit.TransparentBackground = True
        Me.vsTargetUnit.UnitNo = -1
        Me.vsTargetUnit.Value = 0.0!
        '
        'lblTargetUnit2
        '
        Me.lblTargetUnit2.DataIdent = ""
        Me.lblTargetUnit2.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblTargetUnit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The 15-pixel caption at y 176 lines up with the 25-pixel vsTargetUnit2 at y 170.
        ' Centering would put it at 170 + (25 − 15) / 2 = 175, one pixel above where it is placed.
        Me.lblTargetUnit2.Location = New System.Drawing.Point(15, 176)
        Me.lblTargetUnit2.Name = "lblTargetUnit2"
        Me.lblTargetUnit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTargetUnit2.RefreshWindow = Nothing
        Me.lblTargetUnit2.Size = New System.Drawing.Size(160, 15)
        Me.lblTargetUnit2.StopChangeEvent = True
        Me.lblTargetUnit2.TabIndex = 22
        ' The text reads "target unit image number 2" and labels the second set's spin control.
        ' lblTargetUnit at y 74 does the same for vsTargetUnit at y 68.
        Me.lblTargetUnit2.Text = "対象ユニット画像番号2："
        Me.lblTargetUnit2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTargetUnit2.TextIdent = "lblTargetUnit2"
        Me.lblTargetUnit2.TransparentBackground = True
        Me.lblTargetUnit2.UnitNo = -1
        '
        'lblTargetUnit
        '
        Me.lblTargetUnit.DataIdent = ""
        Me.lblTargetUnit.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblTargetUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTargetUnit.Location = New System.Drawing.Point(15, 74)
        Me.lblTargetUnit.Name = "lblTargetUnit"
        Me.lblTargetUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTargetUnit.RefreshWindow = Nothing
        Me.lblTargetUnit.Size = New System.Drawing.Size(160, 15)
        Me.lblTargetUnit.StopChangeEvent = True
        Me.lblTargetUnit.TabIndex = 22
        Me.lblTargetUnit.Text = "対象ユニット画像番号："
        Me.lblTargetUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTargetUnit.TextIdent = "lblTargetUnit"
        Me.lblTargetUnit.TransparentBackground = True
        Me.lblTargetUnit.UnitNo = -1
        '
        'cmbFilterImage2
        '
        Me.cmbFilterImage2.DataIdent = ""
        Me.cmbFilterImage2.DataType = FZ_CustomControl.DATATYPE.INDEX
        Me.cmbFilterImage2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbFilterImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The second set's post-filter image combo box ends the frame's content at y 217. It
        ' carries no DataIdent, unlike cmbFilterImage in the first set.
        Me.cmbFilterImage2.Location = New System.Drawing.Point(175, 196)
        Me.cmbFilterImage2.Name = "cmbFilterImage2"
        Me.cmbFilterImage2.RefreshWindow = Me.imgMain
        Me.cmbFilterImage2.Size = New System.Drawing.Size(179, 21)
        Me.cmbFilterImage2.TabIndex = 23
        Me.cmbFilterImage2.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        ' Despite its generic name, this label's TextIdent "lblFilterResultImage2" ties it to the
        ' second set. It captions cmbFilterImage2, with its y 201 against the combo box's 196. Its
        ' text matches lblFilterResultImage1's "フィルタ後画像" (post-filter image).
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(15, 201)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(135, 15)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 22
        Me.LabelEx1.Text = "フィルタ後画像"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "lblFilterResultImage2"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        ' The caption "別ユニット画像" (other-unit image) at y 151 labels cbUnitImage2 at y 148. Its key
        ' is "lblSaveReduceImage2", matching the name of lblSaveReduceImage1 except for the final
        ' digit.
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(14, 151)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(136, 16)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 21
        Me.LabelEx3.Text = "別ユニット画像"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "lblSaveReduceImage2"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'cmbTargetImage2
        '
        Me.cmbTargetImage2.DataIdent = ""
        Me.cmbTargetImage2.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.cmbTargetImage2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbTargetImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The second set's target-image combo box at y 124 is the top row of that set. Its caption
        ' LabelEx4 sits at y 129.
        Me.cmbTargetImage2.Location = New System.Drawing.Point(175, 124)
        Me.cmbTargetImage2.Name = "cmbTargetImage2"
        Me.cmbTargetImage2.RefreshWindow = Me.imgMain
        Me.cmbTargetImage2.Size = New System.Drawing.Size(179, 21)
        Me.cmbTargetImage2.TabIndex = 20
        Me.cmbTargetImage2.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The caption "対象画像" (target image) uses key "lblTargetImage2", pairing it with
        ' lblTargetImage1 of the first set.
        Me.LabelEx4.Location = New System.Drawing.Point(13, 129)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(137, 15)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 19
        Me.LabelEx4.Text = "対象画像"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = "lblTargetImage2"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'cmbFilterImage
        '
        Me.cmbFilterImage.DataIdent = "targetNo00"
        Me.cmbFilterImage.DataType = FZ_CustomControl.DATATYPE.INDEX
        Me.cmbFilterImage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbFilterImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The first set's post-filter image combo box at y 94 is the last row of that set. The
        ' second set starts 30 pixels lower, at y 124.
        Me.cmbFilterImage.Location = New System.Drawing.Point(175, 94)
        Me.cmbFilterImage.Name = "cmbFilterImage"
        Me.cmbFilterImage.RefreshWindow = Me.imgMain
        Me.cmbFilterImage.Size = New System.Drawing.Size(179, 21)
        Me.cmbFilterImage.TabIndex = 17
        Me.cmbFilterImage.UnitNo = -1
        '
        'lblFilterResultImage1
        '
        Me.lblFilterResultImage1.DataIdent = ""
        Me.lblFilterResultImage1.DataType = FZ_CustomControl.DATATYPE.INVALID
        Me.lblFilterResultImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The caption at y 99 lines up with cmbFilterImage at y 94. Its key "lblFilterResultImage"
        ' has no digit, while the second set's matching caption uses "lblFilterResultImage2".
        Me.lblFilterResultImage1.Location = New System.Drawing.Point(15, 99)
        Me.lblFilterResultImage1.Name = "lblFilterResultImage1"
        Me.lblFilterResultImage1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFilterResultImage1.RefreshWindow = Nothing
        Me.lblFilterResultImage1.Size = New System.Drawing.Size(135, 15)
        Me.lblFilterResultImage1.StopChangeEvent = True
        Me.lblFilterResultImage1.TabIndex = 16
        Me.lblFilterResultImage1.Text = "フィルタ後画像"
        Me.lblFilterResultImage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFilterResultImage1.TextIdent = "lblFilterResultImage"
        Me.lblFilterResultImage1.TransparentBackground = True
    End Sub

End Class
