Partial Public Class NormalForm

    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタでは変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeExtractShading()

        '
        'Custom_lblCount
        '
        Me.Custom_lblCount.StopChangeEvent = True
        ' Only tab position, caption, alignment and flag properties are assigned to
        ' Custom_lblCount in this method; its Location and Size are not set here. TabIndex 5 ranks
        ' it among the form's direct children, where the three groups below take 22, 23 and 24.
        Me.Custom_lblCount.TabIndex = 5
        ' Text holds a fixed Japanese caption, while TextIdent carries a separate key string. Most
        ' captioned controls in this method set both, so changing a caption can mean changing both
        ' values.
        Me.Custom_lblCount.Text = "回数："
        Me.Custom_lblCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Custom_lblCount.TextIdent = "lblTimes"
        Me.Custom_lblCount.TransparentBackground = True
        Me.Custom_lblCount.UnitNo = -1
        '
        'grpExtract
        '
        Me.grpExtract.Controls.Add(Me.Extract_btnCond)
        ' Controls.Add appends each child to grpExtract's collection. In Windows Forms the child
        ' at the lowest index is drawn on top, so where two children overlap, the one added
        ' earlier in this list covers the later one. Every Location given to these children is
        ' measured from the group's top-left corner, not from the form.
        Me.grpExtract.Controls.Add(Me.Extract_cbOutput)
        Me.grpExtract.Controls.Add(Me.Extract_lblOutput)
        Me.grpExtract.Controls.Add(Me.Extract_cbImageKind)
        Me.grpExtract.Controls.Add(Me.Extract_ImageKind)
        Me.grpExtract.Controls.Add(Me.Extract_cbRegion)
        Me.grpExtract.Controls.Add(Me.Extract_btnClear)
        Me.grpExtract.Controls.Add(Me.Extract_cbBack)
        Me.grpExtract.Controls.Add(Me.Extract_cbOrNot)
        Me.grpExtract.Controls.Add(Me.Extract_lblBack)
        Me.grpExtract.Controls.Add(Me.Extract_cbFill)
        Me.grpExtract.Controls.Add(Me.Extract_lblFill)
        Me.grpExtract.Controls.Add(Me.Extract_cbInvert)
        Me.grpExtract.Controls.Add(Me.Extract_cbAuto)
        Me.grpExtract.Controls.Add(Me.Extract_ceColor)
        Me.grpExtract.Controls.Add(Me.Extract_cbEnable)
        Me.grpExtract.Controls.Add(Me.Extract_picColor)
        Me.grpExtract.Controls.Add(Me.Extract_cbMulti)
        ' A RoyalBlue frame two pixels wide is set identically on grpExtract, grpShading and
        ' grpHalation. Changing it on one group gives the panels different frames.
        Me.grpExtract.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpExtract.FrameWidth = 2
        ' grpExtract spans 366 by 540 from (360,108), so its lower edge falls at y 648 on the
        ' form. The child coordinates below, such as cbImageKind's bottom at 526, are checked
        ' against the 540 height, not the form size.
        Me.grpExtract.Location = New System.Drawing.Point(360, 108)
        Me.grpExtract.Name = "grpExtract"
        Me.grpExtract.Size = New System.Drawing.Size(366, 540)
        Me.grpExtract.TabIndex = 22
        Me.grpExtract.TextIdent = "FilteringSet"
        Me.grpExtract.TitleColor = System.Drawing.SystemColors.WindowText
        ' Each control builds its own Font instance from the same face and size. The ! suffix
        ' makes 10.0 a Single literal, which matches the Font(String, Single) constructor.
        Me.grpExtract.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpExtract.TitleText = "前処理設定"
        Me.grpExtract.TransparentBackground = True
        ' A hidden parent hides all of its children in Windows Forms, so every control added to
        ' grpExtract starts unseen. Nothing in this method sets Visible back to True.
        Me.grpExtract.Visible = False

        '
        'Extract_btnCond
        '
        Me.Extract_btnCond.BorderColor = System.Drawing.Color.Empty
        ' This button and Extract_btnClear set the same sequence of appearance properties, with
        ' every image and icon left Nothing. They therefore draw from their caption and style
        ' alone.
        Me.Extract_btnCond.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.Extract_btnCond.DataIdent = ""
        Me.Extract_btnCond.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_btnCond.DropDownMenu = Nothing
        Me.Extract_btnCond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_btnCond.Icon = Nothing
        Me.Extract_btnCond.IconDisabled = Nothing
        Me.Extract_btnCond.ImageDisabled = Nothing
        Me.Extract_btnCond.ImageEnabledOFF = Nothing
        Me.Extract_btnCond.ImageEnabledON = Nothing
        ' The Y coordinate comes from ButtonOKY3 rather than a literal, so its value decides the
        ' button's vertical position inside grpExtract. The X of 186 plus the width of 80 puts the
        ' right edge at 266, inside the group's 366 width.
        Me.Extract_btnCond.Location = New System.Drawing.Point(186, ButtonOKY3)
        Me.Extract_btnCond.Name = "Extract_btnCond"
        Me.Extract_btnCond.RefreshWindow = Nothing
        Me.Extract_btnCond.Size = New System.Drawing.Size(80, 40)
        ' StopChangeEvent is set to True on most controls in this method. Extract_ceColor is the
        ' one control here that sets it to False.
        Me.Extract_btnCond.StopChangeEvent = True
        Me.Extract_btnCond.TabIndex = 86
        Me.Extract_btnCond.Text = "閉じる"
        Me.Extract_btnCond.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Extract_btnCond.TextIdent = "LabelCond"
        Me.Extract_btnCond.TransparentBackground = False
        Me.Extract_btnCond.UnitNo = -1
        '
        'Extract_cbOutput
        '
        Me.Extract_cbOutput.DataIdent = "imageKind"
        ' The entries added to this combo are "##"-prefixed tokens rather than plain captions, and
        ' the bound type is INT_TYPE. If the stored integer corresponds to a position, then
        ' reordering these four entries changes which token that integer selects.
        Me.Extract_cbOutput.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbOutput.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Extract_cbOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_cbOutput.Items.AddRange(New Object() {"##MeasureImage", "##ExtractImage", "##ExtractImage_Select", "##ExtractImage_Bin"})
        Me.Extract_cbOutput.Location = New System.Drawing.Point(158, 445)
        Me.Extract_cbOutput.Name = "Extract_cbOutput"
        ' Input controls in this method point RefreshWindow at imgMain, while the labels and both
        ' buttons leave it Nothing. Extract_cbAuto and Extract_ceColor are the exceptions among
        ' inputs: the colour control names imgMain through ImageWindow instead.
        Me.Extract_cbOutput.RefreshWindow = Me.imgMain
        Me.Extract_cbOutput.Size = New System.Drawing.Size(192, 21)
        Me.Extract_cbOutput.TabIndex = 84
        Me.Extract_cbOutput.UnitNo = -1
        '
        'Extract_lblOutput
        '
        Me.Extract_lblOutput.DataIdent = ""
        Me.Extract_lblOutput.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_lblOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The label spans y 449 to 467 and the combo beside it spans y 445 to 466. The label
        ' therefore sits 4 pixels lower than the combo's top edge, on the same row.
        Me.Extract_lblOutput.Location = New System.Drawing.Point(8, 449)
        Me.Extract_lblOutput.Name = "Extract_lblOutput"
        ' ChrW(0) assigns the null character to PasswordChar on every label of this kind in the
        ' method.
        Me.Extract_lblOutput.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Extract_lblOutput.RefreshWindow = Nothing
        Me.Extract_lblOutput.Size = New System.Drawing.Size(138, 18)
        Me.Extract_lblOutput.StopChangeEvent = True
        Me.Extract_lblOutput.TabIndex = 83
        Me.Extract_lblOutput.Text = "画像種類 :"
        Me.Extract_lblOutput.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Extract_lblOutput.TextIdent = "OutputImage"
        Me.Extract_lblOutput.TransparentBackground = True
        Me.Extract_lblOutput.UnitNo = -1
        '
        'Extract_cbImageKind
        '
        Me.Extract_cbImageKind.DataIdent = "imageKind"
        Me.Extract_cbImageKind.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbImageKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Extract_cbImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_cbImageKind.Items.AddRange(New Object() {"##MeasureImage", "##ExtractImage", "##ExtractImage_Select", "##ExtractImage_Bin"})
        ' Starting at y 505 with a height of 21, this combo ends at 526. That leaves 14 pixels
        ' before grpExtract's bottom edge at 540.
        Me.Extract_cbImageKind.Location = New System.Drawing.Point(8, 505)
        Me.Extract_cbImageKind.Name = "Extract_cbImageKind"
        Me.Extract_cbImageKind.RefreshWindow = Me.imgMain
        Me.Extract_cbImageKind.Size = New System.Drawing.Size(171, 21)
        Me.Extract_cbImageKind.TabIndex = 82
        Me.Extract_cbImageKind.UnitNo = -1
        '
        'Extract_ImageKind
        '
        Me.Extract_ImageKind.DataIdent = ""
        Me.Extract_ImageKind.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_ImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' This label runs from y 486 to 504, one pixel above Extract_cbImageKind at 505. The label
        ' is stacked over its combo instead of sitting beside it, unlike the other label-and-combo
        ' pairs in this group.
        Me.Extract_ImageKind.Location = New System.Drawing.Point(8, 486)
        Me.Extract_ImageKind.Name = "Extract_ImageKind"
        Me.Extract_ImageKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Extract_ImageKind.RefreshWindow = Nothing
        Me.Extract_ImageKind.Size = New System.Drawing.Size(100, 18)
        Me.Extract_ImageKind.StopChangeEvent = True
        Me.Extract_ImageKind.TabIndex = 81
        Me.Extract_ImageKind.Text = "画像種類 :"
        Me.Extract_ImageKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Extract_ImageKind.TextIdent = "ImageKind"
        Me.Extract_ImageKind.TransparentBackground = True
        Me.Extract_ImageKind.UnitNo = -1
        '
        'Extract_cbRegion
        '
        Me.Extract_cbRegion.DataIdent = ""
        Me.Extract_cbRegion.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_cbRegion.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Extract_cbRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Three "##" tokens are added to this combo. It is laid out on the top row at y 19, above
        ' the colour editor that starts at y 73.
        Me.Extract_cbRegion.Items.AddRange(New Object() {"##None", "##Edgefill", "##Stopgap"})
        Me.Extract_cbRegion.Location = New System.Drawing.Point(140, 19)
        Me.Extract_cbRegion.Name = "Extract_cbRegion"
        Me.Extract_cbRegion.RefreshWindow = Me.imgMain
        Me.Extract_cbRegion.Size = New System.Drawing.Size(171, 21)
        Me.Extract_cbRegion.TabIndex = 80
        Me.Extract_cbRegion.UnitNo = -1
        '
        'Extract_btnClear
        '
        Me.Extract_btnClear.BorderColor = System.Drawing.Color.Empty
        Me.Extract_btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.Extract_btnClear.DataIdent = ""
        Me.Extract_btnClear.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_btnClear.DropDownMenu = Nothing
        Me.Extract_btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_btnClear.Icon = Nothing
        Me.Extract_btnClear.IconDisabled = Nothing
        Me.Extract_btnClear.ImageDisabled = Nothing
        Me.Extract_btnClear.ImageEnabledOFF = Nothing
        Me.Extract_btnClear.ImageEnabledON = Nothing
        ' The button is 83 by 24 at (234,339), so it occupies x 234 to 317 and y 339 to 363 inside
        ' grpExtract.
        Me.Extract_btnClear.Location = New System.Drawing.Point(234, 339)
        Me.Extract_btnClear.Name = "Extract_btnClear"
        Me.Extract_btnClear.RefreshWindow = Nothing
        Me.Extract_btnClear.Size = New System.Drawing.Size(83, 24)
        Me.Extract_btnClear.StopChangeEvent = True
        Me.Extract_btnClear.TabIndex = 74
        Me.Extract_btnClear.Text = "クリア"
        Me.Extract_btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Extract_btnClear.TextIdent = "btnClear"
        Me.Extract_btnClear.TransparentBackground = False
        Me.Extract_btnClear.UnitNo = -1
        '
        'Extract_cbBack
        '
        Me.Extract_cbBack.DataIdent = "backGround0"
        Me.Extract_cbBack.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbBack.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Extract_cbBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Five "##" colour tokens are added in the order black, white, red, green and blue, with
        ' an integer data type. If the value is positional, inserting an entry in the middle
        ' shifts every later one.
        Me.Extract_cbBack.Items.AddRange(New Object() {"##LabelBlack", "##LabelWhite", "##LabelRed", "##LabelGreen", "##LabelBlue"})
        Me.Extract_cbBack.Location = New System.Drawing.Point(158, 386)
        Me.Extract_cbBack.Name = "Extract_cbBack"
        Me.Extract_cbBack.RefreshWindow = Me.imgMain
        Me.Extract_cbBack.Size = New System.Drawing.Size(171, 21)
        Me.Extract_cbBack.TabIndex = 79
        Me.Extract_cbBack.UnitNo = -1
        '
        'Extract_cbOrNot
        '
        Me.Extract_cbOrNot.DataIdent = "ornot0"
        Me.Extract_cbOrNot.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbOrNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_cbOrNot.Location = New System.Drawing.Point(29, 362)
        Me.Extract_cbOrNot.Name = "Extract_cbOrNot"
        Me.Extract_cbOrNot.RefreshWindow = Me.imgMain
        Me.Extract_cbOrNot.Size = New System.Drawing.Size(170, 22)
        Me.Extract_cbOrNot.TabIndex = 77
        Me.Extract_cbOrNot.Text = "この色範囲を除外する"
        Me.Extract_cbOrNot.TextIdent = "Not"
        Me.Extract_cbOrNot.UnitNo = -1
        ' The checkbox maps its off and on states to the Short values 0 and 1. Every checkbox in
        ' this method uses that same 0/1 pair, written with CType so the literals are typed as
        ' Short.
        Me.Extract_cbOrNot.ValueOff = CType(0, Short)
        Me.Extract_cbOrNot.ValueOn = CType(1, Short)
        '
        'Extract_lblBack
        '
        Me.Extract_lblBack.DataIdent = ""
        Me.Extract_lblBack.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_lblBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The label at (29,388) is on the same row as Extract_cbBack at (158,386). A label width
        ' of 123 ends at x 152, 6 pixels before the combo begins.
        Me.Extract_lblBack.Location = New System.Drawing.Point(29, 388)
        Me.Extract_lblBack.Name = "Extract_lblBack"
        Me.Extract_lblBack.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Extract_lblBack.RefreshWindow = Nothing
        Me.Extract_lblBack.Size = New System.Drawing.Size(123, 18)
        Me.Extract_lblBack.StopChangeEvent = True
        Me.Extract_lblBack.TabIndex = 78
        Me.Extract_lblBack.Text = "背景色 :"
        Me.Extract_lblBack.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Extract_lblBack.TextIdent = "lblBackGround"
        Me.Extract_lblBack.TransparentBackground = True
        Me.Extract_lblBack.UnitNo = -1
        '
        'Extract_cbFill
        '
        Me.Extract_cbFill.DataIdent = "fill"
        ' Like Extract_cbRegion, this combo receives the three tokens None, Edgefill and Stopgap.
        ' Unlike that combo, this one also binds the identifier "fill" with an integer type.
        Me.Extract_cbFill.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbFill.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Extract_cbFill.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_cbFill.Items.AddRange(New Object() {"##None", "##Edgefill", "##Stopgap"})
        Me.Extract_cbFill.Location = New System.Drawing.Point(158, 418)
        Me.Extract_cbFill.Name = "Extract_cbFill"
        Me.Extract_cbFill.RefreshWindow = Me.imgMain
        Me.Extract_cbFill.Size = New System.Drawing.Size(192, 21)
        Me.Extract_cbFill.TabIndex = 73
        Me.Extract_cbFill.UnitNo = -1
        '
        'Extract_lblFill
        '
        Me.Extract_lblFill.DataIdent = ""
        Me.Extract_lblFill.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_lblFill.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The label starts at x 10 and is 123 wide, so it ends at 133. Extract_cbFill starts at x
        ' 158 on the same row, at y 418.
        Me.Extract_lblFill.Location = New System.Drawing.Point(10, 422)
        Me.Extract_lblFill.Name = "Extract_lblFill"
        Me.Extract_lblFill.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Extract_lblFill.RefreshWindow = Nothing
        Me.Extract_lblFill.Size = New System.Drawing.Size(123, 20)
        Me.Extract_lblFill.StopChangeEvent = True
        Me.Extract_lblFill.TabIndex = 72
        Me.Extract_lblFill.Text = "塗りつぶし処理 :"
        Me.Extract_lblFill.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Extract_lblFill.TextIdent = "FillProfileProc"
        Me.Extract_lblFill.TransparentBackground = True
        Me.Extract_lblFill.UnitNo = -1
        '
        'Extract_cbInvert
        '
        Me.Extract_cbInvert.DataIdent = "invert"
        Me.Extract_cbInvert.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbInvert.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Extract_cbAuto covers x 29 to 198 on the y 47 row, and this checkbox starts at x 204.
        ' That leaves a 6-pixel gap between the two checkboxes.
        Me.Extract_cbInvert.Location = New System.Drawing.Point(204, 47)
        Me.Extract_cbInvert.Name = "Extract_cbInvert"
        Me.Extract_cbInvert.RefreshWindow = Me.imgMain
        Me.Extract_cbInvert.Size = New System.Drawing.Size(110, 22)
        Me.Extract_cbInvert.TabIndex = 76
        Me.Extract_cbInvert.Text = "Color inv."
        Me.Extract_cbInvert.TextIdent = "Areainv"
        Me.Extract_cbInvert.UnitNo = -1
        Me.Extract_cbInvert.ValueOff = CType(0, Short)
        Me.Extract_cbInvert.ValueOn = CType(1, Short)
        '
        'Extract_cbAuto
        '
        Me.Extract_cbAuto.DataIdent = ""
        ' Unlike the other checkboxes in this group, this one uses STRING_TYPE with an empty
        ' identifier and a Nothing RefreshWindow.
        Me.Extract_cbAuto.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Extract_cbAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_cbAuto.Location = New System.Drawing.Point(29, 47)
        Me.Extract_cbAuto.Name = "Extract_cbAuto"
        Me.Extract_cbAuto.RefreshWindow = Nothing
        Me.Extract_cbAuto.Size = New System.Drawing.Size(169, 22)
        Me.Extract_cbAuto.TabIndex = 75
        Me.Extract_cbAuto.Text = "Automatic"
        Me.Extract_cbAuto.TextIdent = "AutoSet"
        Me.Extract_cbAuto.UnitNo = -1
        Me.Extract_cbAuto.ValueOff = CType(0, Short)
        Me.Extract_cbAuto.ValueOn = CType(1, Short)
        '
        'Extract_ceColor
        '
        Me.Extract_ceColor.AutoSetting = False
        Me.Extract_ceColor.BackColor = System.Drawing.SystemColors.ControlDark
        ' Besides the main identifier, the editor carries six more identifiers: a lower and an
        ' upper bound for each of H, S and V. Each pair is kept under its own key name.
        Me.Extract_ceColor.DataIdent = "tempPixelColor"
        Me.Extract_ceColor.DataIdent_HLow = "lowerH0"
        Me.Extract_ceColor.DataIdent_HUpp = "upperH0"
        Me.Extract_ceColor.DataIdent_SLow = "lowerS0"
        Me.Extract_ceColor.DataIdent_SUpp = "upperS0"
        Me.Extract_ceColor.DataIdent_VLow = "lowerV0"
        Me.Extract_ceColor.DataIdent_VUpp = "upperV0"
        Me.Extract_ceColor.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_ceColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_ceColor.GetColorMode = FZ_CustomControl.ColorMode.COLOR_EXTRACT
        ' The initial bounds cover the whole space: H from 0 to 359 gives 360 hue steps, matching
        ' degrees on the usual HSV wheel, while S and V run from 0 to 255, giving 256 levels each.
        ' Until narrowed, the range therefore admits every colour.
        Me.Extract_ceColor.H_Low = 0
        Me.Extract_ceColor.H_Upp = 359
        ' The editor receives imgMain through ImageWindow and leaves RefreshWindow Nothing. This
        ' makes it the one input in this group that is not linked to imgMain by RefreshWindow.
        Me.Extract_ceColor.ImageWindow = Me.imgMain
        Me.Extract_ceColor.Location = New System.Drawing.Point(29, 73)
        Me.Extract_ceColor.Name = "Extract_ceColor"
        Me.Extract_ceColor.RefreshWindow = Nothing
        Me.Extract_ceColor.S_Low = 0
        Me.Extract_ceColor.S_Upp = 255
        ' At (29,73) with a size of 300 by 280, the editor reaches x 329 and y 353. The controls
        ' listed after it in the layout start below that point, from y 362 down.
        Me.Extract_ceColor.Size = New System.Drawing.Size(300, 280)
        ' This is the only control in the method with StopChangeEvent set to False.
        Me.Extract_ceColor.StopChangeEvent = False
        Me.Extract_ceColor.TabIndex = 71
        Me.Extract_ceColor.TextIdent = ""
        Me.Extract_ceColor.TransparentBackground = True
        Me.Extract_ceColor.UnitNo = -1
        Me.Extract_ceColor.V_Low = 0
        Me.Extract_ceColor.V_Upp = 255
        '
        'Extract_cbEnable
        '
        Me.Extract_cbEnable.DataIdent = "flag1"
        Me.Extract_cbEnable.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbEnable.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The checkbox is only 25 by 21 and sets no caption or text key, so it shows just its box
        ' at (315,19) on the top row.
        Me.Extract_cbEnable.Location = New System.Drawing.Point(315, 19)
        Me.Extract_cbEnable.Name = "Extract_cbEnable"
        Me.Extract_cbEnable.RefreshWindow = Me.imgMain
        Me.Extract_cbEnable.Size = New System.Drawing.Size(25, 21)
        Me.Extract_cbEnable.TabIndex = 67
        Me.Extract_cbEnable.TextIdent = ""
        Me.Extract_cbEnable.UnitNo = -1
        Me.Extract_cbEnable.ValueOff = CType(0, Short)
        Me.Extract_cbEnable.ValueOn = CType(1, Short)
        '
        'Extract_picColor
        '
        Me.Extract_picColor.FrameColor = System.Drawing.Color.RoyalBlue
        ' A 20-pixel frame on a 21 by 21 box covers nearly the whole control. The box therefore
        ' shows mostly its FrameColor.
        Me.Extract_picColor.FrameWidth = 20
        Me.Extract_picColor.Location = New System.Drawing.Point(338, 19)
        Me.Extract_picColor.Name = "Extract_picColor"
        Me.Extract_picColor.Size = New System.Drawing.Size(21, 21)
        ' TabIndex 87 is the highest in grpExtract, and Extract_cbMulti's 54 is the lowest. Tab
        ' order here follows these numbers, not the top-to-bottom layout: Extract_cbFill at y 418
        ' (73) comes before Extract_cbAuto at y 47 (75).
        Me.Extract_picColor.TabIndex = 87
        Me.Extract_picColor.TextIdent = ""
        Me.Extract_picColor.TitleColor = System.Drawing.Color.Black
        Me.Extract_picColor.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_picColor.TitleText = ""
        Me.Extract_picColor.TransparentBackground = False
        '
        'Extract_cbMulti
        '
        Me.Extract_cbMulti.DataIdent = "multiSelect"
        Me.Extract_cbMulti.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Extract_cbMulti.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Extract_cbMulti.Location = New System.Drawing.Point(8, 19)
        Me.Extract_cbMulti.Name = "Extract_cbMulti"
        Me.Extract_cbMulti.RefreshWindow = Me.imgMain
        Me.Extract_cbMulti.Size = New System.Drawing.Size(139, 22)
        Me.Extract_cbMulti.TabIndex = 54
        Me.Extract_cbMulti.Text = "複数選択"
        Me.Extract_cbMulti.TextIdent = "ColorSelect"
        Me.Extract_cbMulti.UnitNo = -1
        Me.Extract_cbMulti.ValueOff = CType(0, Short)
        Me.Extract_cbMulti.ValueOn = CType(1, Short)
        '
        'grpShading
        '
        Me.grpShading.Controls.Add(Me.Shading_cbMethod)
        Me.grpShading.Controls.Add(Me.Shading_lblSize)
        Me.grpShading.Controls.Add(Me.Shading_lblFilter)
        Me.grpShading.Controls.Add(Me.Shading_lblMethod)
        Me.grpShading.Controls.Add(Me.Shading_cbBright)
        Me.grpShading.Controls.Add(Me.Shading_lblBright)
        Me.grpShading.Controls.Add(Me.Shading_ssOffset)
        Me.grpShading.Controls.Add(Me.Shading_ssGain)
        Me.grpShading.Controls.Add(Me.Shading_cbFilter)
        Me.grpShading.Controls.Add(Me.Shading_ssFilterSize)
        Me.grpShading.Controls.Add(Me.Shading_lblDirection)
        Me.grpShading.Controls.Add(Me.Shading_cbRemove)
        Me.grpShading.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShading.FrameWidth = 2
        ' grpShading sits at (325,76) and is 366 by 524. It shows the same TitleText as grpExtract
        ' but carries a different TextIdent, "filtShading" versus "FilteringSet".
        Me.grpShading.Location = New System.Drawing.Point(325, 76)
        Me.grpShading.Name = "grpShading"
        Me.grpShading.Size = New System.Drawing.Size(366, 524)
        Me.grpShading.TabIndex = 23
        Me.grpShading.TextIdent = "filtShading"
        Me.grpShading.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpShading.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpShading.TitleText = "前処理設定"
        Me.grpShading.TransparentBackground = True
        Me.grpShading.Visible = False
        '
        'Shading_cbMethod
        '
        Me.Shading_cbMethod.DataIdent = ""
        ' No entries are added to this combo in this method, unlike the Extract combos. It binds
        ' as INT_TYPE under an empty identifier.
        Me.Shading_cbMethod.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Shading_cbMethod.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Shading_cbMethod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At x 115 with a width of 245, the combo ends at 360, which fits within the 366-wide
        ' group.
        Me.Shading_cbMethod.Location = New System.Drawing.Point(115, 23)
        Me.Shading_cbMethod.Name = "Shading_cbMethod"
        Me.Shading_cbMethod.RefreshWindow = Me.imgMain
        Me.Shading_cbMethod.Size = New System.Drawing.Size(245, 21)
        Me.Shading_cbMethod.TabIndex = 12
        Me.Shading_cbMethod.UnitNo = -1
        '
        'Shading_lblSize
        '
        Me.Shading_lblSize.DataIdent = ""
        Me.Shading_lblSize.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Shading_lblSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' This right-aligned label spans x 210 to 346. That shares its right edge with the sliders
        ' (38 + 308 = 346) and with Shading_cbFilter and Shading_cbBright (191 + 155 = 346), so
        ' values line up on one right margin.
        Me.Shading_lblSize.Location = New System.Drawing.Point(210, 100)
        Me.Shading_lblSize.Name = "Shading_lblSize"
        Me.Shading_lblSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Shading_lblSize.RefreshWindow = Nothing
        Me.Shading_lblSize.Size = New System.Drawing.Size(136, 18)
        Me.Shading_lblSize.StopChangeEvent = True
        Me.Shading_lblSize.TabIndex = 14
        Me.Shading_lblSize.Text = "LabelEx2"
        Me.Shading_lblSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Shading_lblSize.TextIdent = ""
        Me.Shading_lblSize.TransparentBackground = True
        Me.Shading_lblSize.UnitNo = -1
        '
        'Shading_lblFilter
        '
        Me.Shading_lblFilter.DataIdent = ""
        Me.Shading_lblFilter.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Shading_lblFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The left edge at x 38 matches the sliders and the other Shading labels, and this label
        ' shares the y 100 row with Shading_lblSize.
        Me.Shading_lblFilter.Location = New System.Drawing.Point(38, 100)
        Me.Shading_lblFilter.Name = "Shading_lblFilter"
        Me.Shading_lblFilter.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Shading_lblFilter.RefreshWindow = Nothing
        Me.Shading_lblFilter.Size = New System.Drawing.Size(166, 18)
        Me.Shading_lblFilter.StopChangeEvent = True
        Me.Shading_lblFilter.TabIndex = 13
        Me.Shading_lblFilter.Text = "LabelEx2"
        Me.Shading_lblFilter.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Shading_lblFilter.TextIdent = "FilterSize"
        Me.Shading_lblFilter.TransparentBackground = True
        Me.Shading_lblFilter.UnitNo = -1
        '
        'Shading_lblMethod
        '
        Me.Shading_lblMethod.DataIdent = ""
        Me.Shading_lblMethod.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Shading_lblMethod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Shading_lblMethod.Location = New System.Drawing.Point(12, 25)
        Me.Shading_lblMethod.Name = "Shading_lblMethod"
        Me.Shading_lblMethod.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Shading_lblMethod.RefreshWindow = Nothing
        Me.Shading_lblMethod.Size = New System.Drawing.Size(100, 18)
        Me.Shading_lblMethod.StopChangeEvent = True
        Me.Shading_lblMethod.TabIndex = 11
        Me.Shading_lblMethod.Text = "LabelEx5"
        Me.Shading_lblMethod.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Shading_lblMethod.TextIdent = "CorrectionMethod"
        Me.Shading_lblMethod.TransparentBackground = True
        Me.Shading_lblMethod.UnitNo = -1
        '
        'Shading_cbBright
        '
        Me.Shading_cbBright.DataIdent = ""
        Me.Shading_cbBright.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Shading_cbBright.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Shading_cbBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The filter-size slider ends at y 171 (126 + 45), so this combo at y 174 starts 3 pixels
        ' below it. Its label, Shading_lblBright, sits at y 180 on the same row.
        Me.Shading_cbBright.Location = New System.Drawing.Point(191, 174)
        Me.Shading_cbBright.Name = "Shading_cbBright"
        Me.Shading_cbBright.RefreshWindow = Me.imgMain
        Me.Shading_cbBright.Size = New System.Drawing.Size(155, 21)
        Me.Shading_cbBright.TabIndex = 10
        Me.Shading_cbBright.UnitNo = -1
        '
        'Shading_lblBright
        '
        Me.Shading_lblBright.DataIdent = ""
        Me.Shading_lblBright.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Shading_lblBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Shading_lblBright.Location = New System.Drawing.Point(38, 180)
        Me.Shading_lblBright.Name = "Shading_lblBright"
        Me.Shading_lblBright.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Shading_lblBright.RefreshWindow = Nothing
        Me.Shading_lblBright.Size = New System.Drawing.Size(150, 18)
        Me.Shading_lblBright.StopChangeEvent = True
        Me.Shading_lblBright.TabIndex = 9
        Me.Shading_lblBright.Text = "LabelEx2"
        Me.Shading_lblBright.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Shading_lblBright.TextIdent = "Direction"
        Me.Shading_lblBright.TransparentBackground = True
        Me.Shading_lblBright.UnitNo = -1
        '
        'Shading_ssOffset
        '
        Me.Shading_ssOffset.DataIdent = "Shading_filterSize"
        ' The offset slider runs from 0 to 255 in whole numbers, with DecimalDigits set to 0.
        ' LargeChange and TickFrequency are both 10.
        Me.Shading_ssOffset.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Shading_ssOffset.DecimalDigits = 0
        Me.Shading_ssOffset.Interval = 100
        Me.Shading_ssOffset.LargeChange = 10.0R
        ' The gain slider spans y 208 to 278 (208 + 70), and this slider starts at 284, leaving a
        ' 6-pixel gap. Its bottom at 354 stays well inside the group's 524 height.
        Me.Shading_ssOffset.Location = New System.Drawing.Point(38, 284)
        Me.Shading_ssOffset.MaxValue = 255.0R
        Me.Shading_ssOffset.Measurement = 0.0R
        Me.Shading_ssOffset.MinValue = 0.0R
        Me.Shading_ssOffset.Name = "Shading_ssOffset"
        Me.Shading_ssOffset.PushMargin = 500
        Me.Shading_ssOffset.RefreshWindow = Me.imgMain
        Me.Shading_ssOffset.Size = New System.Drawing.Size(308, 70)
        Me.Shading_ssOffset.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ZERO_ON_MINVALUE
        Me.Shading_ssOffset.SmallChange = 1.0R
        Me.Shading_ssOffset.StopChangeEvent = True
        Me.Shading_ssOffset.TabIndex = 8
        ' TabStop False makes the Tab key skip this slider. The same is true of the other two
        ' Shading sliders, so keyboard focus reaches them only by clicking.
        Me.Shading_ssOffset.TabStop = False
        Me.Shading_ssOffset.Text = "SliderSet3"
        Me.Shading_ssOffset.TextIdent = "Offset"
        Me.Shading_ssOffset.TickFrequency = 10.0R
        ' TickStyle.BottomRight draws tick marks below a horizontal bar. With TickFrequency 10,
        ' ticks appear every 10 units across the range.
        Me.Shading_ssOffset.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Shading_ssOffset.Title = "FilterSize"
        Me.Shading_ssOffset.TrackBarOnly = False
        Me.Shading_ssOffset.TransparentBackground = True
        Me.Shading_ssOffset.UnitNo = -1
        '
        'Shading_ssGain
        '
        Me.Shading_ssGain.DataIdent = "Shading_filterSize"
        Me.Shading_ssGain.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Shading_ssGain.DecimalDigits = 0
        Me.Shading_ssGain.Interval = 100
        Me.Shading_ssGain.LargeChange = 5.0R
        Me.Shading_ssGain.Location = New System.Drawing.Point(38, 208)
        ' Gain is limited to the range 1 to 63, so it cannot reach 0. LargeChange 5 gives a
        ' coarser step than Offset's 10, suited to this narrower span.
        Me.Shading_ssGain.MaxValue = 63.0R
        Me.Shading_ssGain.Measurement = 0.0R
        Me.Shading_ssGain.MinValue = 1.0R
        Me.Shading_ssGain.Name = "Shading_ssGain"
        Me.Shading_ssGain.PushMargin = 500
        Me.Shading_ssGain.RefreshWindow = Me.imgMain
        Me.Shading_ssGain.Size = New System.Drawing.Size(308, 70)
        Me.Shading_ssGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ZERO_ON_MINVALUE
        Me.Shading_ssGain.SmallChange = 1.0R
        Me.Shading_ssGain.StopChangeEvent = True
        Me.Shading_ssGain.TabIndex = 7
        Me.Shading_ssGain.TabStop = False
        Me.Shading_ssGain.Text = "SliderSet2"
        Me.Shading_ssGain.TextIdent = "Gain"
        Me.Shading_ssGain.TickFrequency = 10.0R
        Me.Shading_ssGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Shading_ssGain.Title = "FilterSize"
        Me.Shading_ssGain.TrackBarOnly = False
        Me.Shading_ssGain.TransparentBackground = True
        Me.Shading_ssGain.UnitNo = -1
        '
        'Shading_cbFilter
        '
        Me.Shading_cbFilter.DataIdent = ""
        Me.Shading_cbFilter.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Shading_cbFilter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Shading_cbFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Shading_cbFilter.Location = New System.Drawing.Point(191, 58)
        Me.Shading_cbFilter.Name = "Shading_cbFilter"
        Me.Shading_cbFilter.RefreshWindow = Me.imgMain
        Me.Shading_cbFilter.Size = New System.Drawing.Size(155, 21)
        Me.Shading_cbFilter.TabIndex = 6
        Me.Shading_cbFilter.UnitNo = -1
        '
        'Shading_ssFilterSize
        '
        Me.Shading_ssFilterSize.DataIdent = "Shading_filterSize"
        ' This slider alone binds as SHORT_TYPE; the gain and offset sliders above use INT_TYPE.
        Me.Shading_ssFilterSize.DataType = FZ_CustomControl.DATATYPE.SHORT_TYPE
        Me.Shading_ssFilterSize.DecimalDigits = 0
        Me.Shading_ssFilterSize.Interval = 100
        Me.Shading_ssFilterSize.LargeChange = 10.0R
        Me.Shading_ssFilterSize.Location = New System.Drawing.Point(38, 126)
        Me.Shading_ssFilterSize.MaxValue = 255.0R
        Me.Shading_ssFilterSize.Measurement = 0.0R
        ' Starting at 3 and moving by SmallChange 2 gives 5, 7, 9 and so on. The maximum of 255 is
        ' reached exactly, since 3 + 2 × 126 = 255, so stepping from the minimum stays on odd
        ' sizes.
        Me.Shading_ssFilterSize.MinValue = 3.0R
        Me.Shading_ssFilterSize.Name = "Shading_ssFilterSize"
        Me.Shading_ssFilterSize.PushMargin = 500
        Me.Shading_ssFilterSize.RefreshWindow = Me.imgMain
        Me.Shading_ssFilterSize.Size = New System.Drawing.Size(308, 45)
        Me.Shading_ssFilterSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ZERO_ON_MINVALUE
        Me.Shading_ssFilterSize.SmallChange = 2.0R
        Me.Shading_ssFilterSize.StopChangeEvent = True
        Me.Shading_ssFilterSize.TabIndex = 5
        Me.Shading_ssFilterSize.TabStop = False
        Me.Shading_ssFilterSize.Text = "SliderSet1"
        Me.Shading_ssFilterSize.TextIdent = "FilterSize"
        Me.Shading_ssFilterSize.TickFrequency = 10.0R
        Me.Shading_ssFilterSize.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Shading_ssFilterSize.Title = "FilterSize"
        ' TrackBarOnly is True here, while Shading_ssGain and Shading_ssOffset set it False. This
        ' slider is also only 45 high, against 70 for those two.
        Me.Shading_ssFilterSize.TrackBarOnly = True
        Me.Shading_ssFilterSize.TransparentBackground = True
        Me.Shading_ssFilterSize.UnitNo = -1
        '
        'Shading_lblDirection
        '
        Me.Shading_lblDirection.DataIdent = ""
        Me.Shading_lblDirection.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Shading_lblDirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' This label at (38,64) shares a row with Shading_cbFilter at (191,58), sitting 6 pixels
        ' lower than the combo's top.
        Me.Shading_lblDirection.Location = New System.Drawing.Point(38, 64)
        Me.Shading_lblDirection.Name = "Shading_lblDirection"
        Me.Shading_lblDirection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Shading_lblDirection.RefreshWindow = Nothing
        Me.Shading_lblDirection.Size = New System.Drawing.Size(140, 18)
        Me.Shading_lblDirection.StopChangeEvent = True
        Me.Shading_lblDirection.TabIndex = 1
        Me.Shading_lblDirection.Text = "LabelEx2"
        Me.Shading_lblDirection.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Shading_lblDirection.TextIdent = "Direction"
        Me.Shading_lblDirection.TransparentBackground = True
        Me.Shading_lblDirection.UnitNo = -1
        '
        'Shading_cbRemove
        '
        Me.Shading_cbRemove.DataIdent = "Shading_unevenRemove"
        Me.Shading_cbRemove.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Shading_cbRemove.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Shading_cbRemove.Location = New System.Drawing.Point(12, 25)
        Me.Shading_cbRemove.Name = "Shading_cbRemove"
        Me.Shading_cbRemove.RefreshWindow = Me.imgMain
        Me.Shading_cbRemove.Size = New System.Drawing.Size(175, 21)
        ' TabIndex 0 makes this checkbox first in grpShading's tab order. It is followed among the
        ' focusable inputs by Shading_cbFilter (6), Shading_cbBright (10) and Shading_cbMethod
        ' (12), since the sliders have TabStop off.
        Me.Shading_cbRemove.TabIndex = 0
        Me.Shading_cbRemove.Text = "LightingUnevenRemoval"
        Me.Shading_cbRemove.TextIdent = "LightingUnevenRemoval"
        Me.Shading_cbRemove.UnitNo = -1
        Me.Shading_cbRemove.ValueOff = CType(0, Short)
        Me.Shading_cbRemove.ValueOn = CType(1, Short)
        '
        'grpHalation
        '
        Me.grpHalation.Controls.Add(Me.Halation_lblGray)
        Me.grpHalation.Controls.Add(Me.Halation_lsBlue)
        Me.grpHalation.Controls.Add(Me.Halation_lblBlue)
        Me.grpHalation.Controls.Add(Me.Halation_lsGreen)
        Me.grpHalation.Controls.Add(Me.Halation_lblGreen)
        Me.grpHalation.Controls.Add(Me.Halation_lsRed)
        Me.grpHalation.Controls.Add(Me.Halation_lblRed)
        Me.grpHalation.Controls.Add(Me.Halation_lsCommon)
        Me.grpHalation.Controls.Add(Me.Halation_rbInd)
        Me.grpHalation.Controls.Add(Me.Halation_rbCommon)
        Me.grpHalation.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpHalation.FrameWidth = 2
        ' From (500,200) with a size of 366 by 524, this group reaches x 866 and y 724 on the
        ' form. Its TitleText differs from the other two groups.
        Me.grpHalation.Location = New System.Drawing.Point(500, 200)
        Me.grpHalation.Name = "grpHalation"
        Me.grpHalation.Size = New System.Drawing.Size(366, 524)
        Me.grpHalation.TabIndex = 24
        Me.grpHalation.TextIdent = "Halation"
        Me.grpHalation.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpHalation.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpHalation.TitleText = "背景カット"
        Me.grpHalation.TransparentBackground = True
        Me.grpHalation.Visible = False
        '
        'Halation_lblGray
        '
        Me.Halation_lblGray.DataIdent = ""
        Me.Halation_lblGray.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Halation_lblGray.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' This label sits at (16,20), further left than the colour labels at x 32 below it.
        Me.Halation_lblGray.Location = New System.Drawing.Point(16, 20)
        Me.Halation_lblGray.Name = "Halation_lblGray"
        Me.Halation_lblGray.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Halation_lblGray.RefreshWindow = Nothing
        Me.Halation_lblGray.Size = New System.Drawing.Size(200, 18)
        Me.Halation_lblGray.StopChangeEvent = True
        Me.Halation_lblGray.TabIndex = 31
        Me.Halation_lblGray.Text = "R :"
        Me.Halation_lblGray.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Halation_lblGray.TextIdent = "GrayCutLevel"
        Me.Halation_lblGray.TransparentBackground = True
        Me.Halation_lblGray.UnitNo = -1
        '
        'Halation_lsBlue
        '
        Me.Halation_lsBlue.ArrayMode = FZ_CustomControl.ARRAYSTYLE.EXTRACT_FROM_ARRAY
        Me.Halation_lsBlue.DataIdent = ""
        ' The slider has an empty DataIdent and binds its two handles through DataIdentLow and
        ' DataIdentUpp instead. Each colour uses its own low/upp key pair.
        Me.Halation_lsBlue.DataIdentLow = "Halation_lowBlue"
        Me.Halation_lsBlue.DataIdentUpp = "Halation_uppBlue"
        Me.Halation_lsBlue.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Halation_lsBlue.DecimalDigits = 0
        Me.Halation_lsBlue.Interval = 100
        Me.Halation_lsBlue.LargeChange = 10.0R
        ' The colour sliders are 80 high and stacked 104 apart: red at 175, green at 279 and blue
        ' at 383. That spacing is 80 of slider, 18 of label and a 6-pixel gap.
        Me.Halation_lsBlue.Location = New System.Drawing.Point(32, 383)
        ' LowValue 0 and UppValue 255 equal MinValue and MaxValue, so the starting range spans the
        ' whole 0 to 255 scale.
        Me.Halation_lsBlue.LowValue = 0.0R
        Me.Halation_lsBlue.MaxValue = 255.0R
        Me.Halation_lsBlue.MinValue = 0.0R
        Me.Halation_lsBlue.Name = "Halation_lsBlue"
        Me.Halation_lsBlue.PushMargin = 500
        Me.Halation_lsBlue.RefreshWindow = Me.imgMain
        Me.Halation_lsBlue.Size = New System.Drawing.Size(320, 80)
        ' SliderPosReverse is False on every colour slider shown.
        Me.Halation_lsBlue.SliderPosReverse = False
        Me.Halation_lsBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.EXTRACT_FROM_ARRAY
        Me.Halation_lsBlue.SmallChange = 1.0R
        Me.Halation_lsBlue.StopChangeEvent = True
        Me.Halation_lsBlue.TabIndex = 30
        Me.Halation_lsBlue.Text = "LimitSlider4"
        Me.Halation_lsBlue.TextIdent = ""
        ' A TickFrequency of 25 over 0 to 255 spaces ticks more widely than the Shading sliders'
        ' 10.
        Me.Halation_lsBlue.TickFrequency = 25.0R
        Me.Halation_lsBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Halation_lsBlue.TransparentBackground = True
        Me.Halation_lsBlue.UnitNo = -1
        Me.Halation_lsBlue.UppValue = 255.0R
        '
        'Halation_lblBlue
        '
        Me.Halation_lblBlue.DataIdent = ""
        Me.Halation_lblBlue.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Halation_lblBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The label's y of 365 is the slider's 383 minus its own 18-pixel height. The label
        ' therefore sits directly on top of the blue slider.
        Me.Halation_lblBlue.Location = New System.Drawing.Point(32, 365)
        Me.Halation_lblBlue.Name = "Halation_lblBlue"
        Me.Halation_lblBlue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Halation_lblBlue.RefreshWindow = Nothing
        Me.Halation_lblBlue.Size = New System.Drawing.Size(200, 18)
        Me.Halation_lblBlue.StopChangeEvent = True
        Me.Halation_lblBlue.TabIndex = 29
        Me.Halation_lblBlue.Text = "B :"
        Me.Halation_lblBlue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Halation_lblBlue.TextIdent = ""
        Me.Halation_lblBlue.TransparentBackground = True
        Me.Halation_lblBlue.UnitNo = -1
        '
        'Halation_lsGreen
        '
        Me.Halation_lsGreen.ArrayMode = FZ_CustomControl.ARRAYSTYLE.EXTRACT_FROM_ARRAY
        Me.Halation_lsGreen.DataIdent = ""
        Me.Halation_lsGreen.DataIdentLow = "Halation_lowGreen"
        Me.Halation_lsGreen.DataIdentUpp = "Halation_uppGreen"
        Me.Halation_lsGreen.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Halation_lsGreen.DecimalDigits = 0
        Me.Halation_lsGreen.Interval = 100
        Me.Halation_lsGreen.LargeChange = 10.0R
        ' Green's y of 279 is red's 175 plus 104, following the same stacking step used for blue.
        Me.Halation_lsGreen.Location = New System.Drawing.Point(32, 279)
        Me.Halation_lsGreen.LowValue = 0.0R
        Me.Halation_lsGreen.MaxValue = 255.0R
        Me.Halation_lsGreen.MinValue = 0.0R
        Me.Halation_lsGreen.Name = "Halation_lsGreen"
        Me.Halation_lsGreen.PushMargin = 500
        Me.Halation_lsGreen.RefreshWindow = Me.imgMain
        Me.Halation_lsGreen.Size = New System.Drawing.Size(320, 80)
        Me.Halation_lsGreen.SliderPosReverse = False
        Me.Halation_lsGreen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.EXTRACT_FROM_ARRAY
        Me.Halation_lsGreen.SmallChange = 1.0R
        Me.Halation_lsGreen.StopChangeEvent = True
        Me.Halation_lsGreen.TabIndex = 28
        Me.Halation_lsGreen.Text = "LimitSlider3"
        Me.Halation_lsGreen.TextIdent = ""
        Me.Halation_lsGreen.TickFrequency = 25.0R
        Me.Halation_lsGreen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.Halation_lsGreen.TransparentBackground = True
        Me.Halation_lsGreen.UnitNo = -1
        Me.Halation_lsGreen.UppValue = 255.0R
        '
        'Halation_lblGreen
        '
        Me.Halation_lblGreen.DataIdent = ""
        Me.Halation_lblGreen.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.Halation_lblGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' As with blue, the label's y of 261 is 279 minus 18, so it rests directly above the green
        ' slider.
        Me.Halation_lblGreen.Location = New System.Drawing.Point(32, 261)
        Me.Halation_lblGreen.Name = "Halation_lblGreen"
        Me.Halation_lblGreen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Halation_lblGreen.RefreshWindow = Nothing
        Me.Halation_lblGreen.Size = New System.Drawing.Size(200, 18)
        Me.Halation_lblGreen.StopChangeEvent = True
        Me.Halation_lblGreen.TabIndex = 27
        Me.Halation_lblGreen.Text = "G :"
        Me.Halation_lblGreen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Halation_lblGreen.TextIdent = ""
        Me.Halation_lblGreen.TransparentBackground = True
        Me.Halation_lblGreen.UnitNo = -1
        '
        'Halation_lsRed
        '
        Me.Halation_lsRed.ArrayMode = FZ_CustomControl.ARRAYSTYLE.EXTRACT_FROM_ARRAY
        Me.Halation_lsRed.DataIdent = ""
        Me.Halation_lsRed.DataIdentLow = "Halation_lowRed"
        Me.Halation_lsRed.DataIdentUpp = "Halation_uppRed"
        Me.Halation_lsRed.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.Halation_lsRed.DecimalDigits = 0
        Me.Halation_lsRed.Interval = 100
        Me.Halation_lsRed.LargeChange = 10.0R
        ' Red is placed at the top of the three colour sliders at y 175, which is 279 minus the
        ' 104-pixel step.
        Me.Halation_lsRed.Location = New System.Drawing.Point(32, 175)
        ' Red's lower handle starts at 0, matching the starting low of the green and blue sliders.
        Me.Halation_lsRed.LowValue = 0.0R
    End Sub

End Class
