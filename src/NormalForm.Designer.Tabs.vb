Imports FZ_CustomControl
Imports FZ_PanelUnit
Imports FilterAdvancedUnit


Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm

#Region " デザイナ項目 "
	''' <summary>
	''' The attribute makes the debugger step over this method instead of into it. The method only
	''' assigns properties, adds children to containers and re-enables layout, so every control
	''' field it touches must already hold an instance when it runs, or the first property
	''' assignment throws a NullReferenceException.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeTabs()
		' The manager is bound to the NormalForm type, so GetObject looks up keys in the resources
		' compiled for this form. Here it only supplies the three state images of btnCancel and
		' btnOK. A key that is absent makes GetObject return Nothing, which the CType passes
		' through, leaving that button without the image.
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
		'
		'normal_valFilterCount
		'
		Me.normal_valFilterCount.MinValue = 1
		Me.normal_valFilterCount.Name = "normal_valFilterCount"
		Me.normal_valFilterCount.PushChange = 1
		Me.normal_valFilterCount.PushMargin = 500
		' RefreshWindow ties the control to imgMain, like most value controls in this method.
		' Labels, buttons and Labeling_MaxLabelNum set it to Nothing instead.
		Me.normal_valFilterCount.RefreshWindow = Me.imgMain
		Me.normal_valFilterCount.Size = New System.Drawing.Size(166, 25)
		Me.normal_valFilterCount.StopChangeEvent = True
		Me.normal_valFilterCount.TabIndex = 23
		' Tag strings here share the "_Normal_" prefix with both mask radio buttons, so code that
		' looks controls up by Tag would find these three.
		Me.normal_valFilterCount.Tag = "_Normal_count"
		Me.normal_valFilterCount.Text = "ValueSetControl1"
		Me.normal_valFilterCount.TextIdent = ""
		Me.normal_valFilterCount.TransparentBackground = True
		Me.normal_valFilterCount.UnitNo = -1
		Me.normal_valFilterCount.Value = 1.0R
		'
		'normal_rdoMask55
		'
		Me.normal_rdoMask55.Checked = True
		Me.normal_rdoMask55.DataIdent = "filterMaskSize"
		Me.normal_rdoMask55.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.normal_rdoMask55.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		' All three mask-row controls sit on y 55. lblMaskSize spans x 9 to 129, "3 X 3" spans 186
		' to 249, and "5 X 5" starts at 285, leaving a 36 px gap between the buttons.
		Me.normal_rdoMask55.Location = New System.Drawing.Point(285, 55)
		Me.normal_rdoMask55.Name = "normal_rdoMask55"
		Me.normal_rdoMask55.RefreshWindow = Me.imgMain
		Me.normal_rdoMask55.Size = New System.Drawing.Size(67, 16)
		Me.normal_rdoMask55.TabIndex = 13
		Me.normal_rdoMask55.TabStop = True
		Me.normal_rdoMask55.Tag = "_Normal_maskSize"
		Me.normal_rdoMask55.Text = "5 X 5"
		Me.normal_rdoMask55.TextIdent = ""
		Me.normal_rdoMask55.TransparentBackground = True
		Me.normal_rdoMask55.UnitNo = -1
		Me.normal_rdoMask55.Value = 1
		'
		'btnPanelOK
		'
		Me.btnPanelOK.BorderColor = System.Drawing.Color.Empty
		Me.btnPanelOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Off
		Me.btnPanelOK.DataIdent = ""
		Me.btnPanelOK.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnPanelOK.DropDownMenu = Nothing
		Me.btnPanelOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.btnPanelOK.Icon = Nothing
		Me.btnPanelOK.IconDisabled = Nothing
		Me.btnPanelOK.ImageDisabled = Nothing
		Me.btnPanelOK.ImageEnabledOFF = Nothing
		Me.btnPanelOK.ImageEnabledON = Nothing
		' Only the Y coordinate comes from ButtonOKY1 rather than a literal, so moving this button
		' vertically means changing that value. Horizontally, 272 + 80 puts its right edge at 352.
		Me.btnPanelOK.Location = New System.Drawing.Point(272, ButtonOKY1)
		Me.btnPanelOK.Name = "btnPanelOK"
		Me.btnPanelOK.RefreshWindow = Nothing
		Me.btnPanelOK.Size = New System.Drawing.Size(80, 40)
		Me.btnPanelOK.StopChangeEvent = True
		Me.btnPanelOK.TabIndex = 21
		' The Text is a fixed caption, and TextIdent "btnClose" is a separate key. Every button
		' and label in this method has an empty DataIdent, while the value controls mostly name a
		' data item.
		Me.btnPanelOK.Text = "閉じる"
		Me.btnPanelOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnPanelOK.TextIdent = "btnClose"
		Me.btnPanelOK.TransparentBackground = False
		Me.btnPanelOK.UnitNo = -1
		'
		'normal_rdoMask33
		'
		Me.normal_rdoMask33.Checked = True
		Me.normal_rdoMask33.DataIdent = ""
		Me.normal_rdoMask33.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.normal_rdoMask33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.normal_rdoMask33.Location = New System.Drawing.Point(186, 55)
		Me.normal_rdoMask33.Name = "normal_rdoMask33"
		Me.normal_rdoMask33.RefreshWindow = Me.imgMain
		Me.normal_rdoMask33.Size = New System.Drawing.Size(63, 16)
		Me.normal_rdoMask33.TabIndex = 12
		Me.normal_rdoMask33.TabStop = True
		Me.normal_rdoMask33.Tag = "_Normal_maskSize"
		Me.normal_rdoMask33.Text = "3 X 3"
		Me.normal_rdoMask33.TextIdent = ""
		Me.normal_rdoMask33.TransparentBackground = True
		Me.normal_rdoMask33.UnitNo = -1
		Me.normal_rdoMask33.Value = 0
		'
		'lblMaskSize
		'
		Me.lblMaskSize.DataIdent = ""
		' Every label in this method uses DATATYPE.BUTTON, the same as the buttons. Only
		' checkboxes, radio buttons, lists and number fields use BIT or INTEGER.
		Me.lblMaskSize.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.lblMaskSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMaskSize.Location = New System.Drawing.Point(9, 55)
		Me.lblMaskSize.Name = "lblMaskSize"
		' ChrW(0) is the null character, the usual "no masking" value for PasswordChar, so the
		' caption shows as plain text.
		Me.lblMaskSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMaskSize.RefreshWindow = Nothing
		Me.lblMaskSize.Size = New System.Drawing.Size(120, 16)
		Me.lblMaskSize.StopChangeEvent = True
		Me.lblMaskSize.TabIndex = 6
		Me.lblMaskSize.Text = "マスクサイズ："
		Me.lblMaskSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMaskSize.TextIdent = "MaskSize"
		Me.lblMaskSize.TransparentBackground = True
		Me.lblMaskSize.UnitNo = -1
		'
		'lblTimes
		'
		Me.lblTimes.DataIdent = ""
		Me.lblTimes.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.lblTimes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		' lblTimes at y 25 and lblMaskSize at y 55 form two rows 30 px apart. The count control
		' sits in the first row and the mask choice in the second.
		Me.lblTimes.Location = New System.Drawing.Point(9, 25)
		Me.lblTimes.Name = "lblTimes"
		Me.lblTimes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblTimes.RefreshWindow = Nothing
		Me.lblTimes.Size = New System.Drawing.Size(95, 16)
		Me.lblTimes.StopChangeEvent = True
		Me.lblTimes.TabIndex = 5
		Me.lblTimes.Text = "回数："
		Me.lblTimes.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblTimes.TextIdent = "lblTimes"
		Me.lblTimes.TransparentBackground = True
		Me.lblTimes.UnitNo = -1
		'
		'grpDispImage
		'
		Me.grpDispImage.Controls.Add(Me.lblthrFreese)
		Me.grpDispImage.Controls.Add(Me.btnDispChange)
		Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpDispImage.FrameWidth = 2
		Me.grpDispImage.Location = New System.Drawing.Point(3, 7)
		Me.grpDispImage.Name = "grpDispImage"
		Me.grpDispImage.Size = New System.Drawing.Size(366, 74)
		Me.grpDispImage.TabIndex = 30
		Me.grpDispImage.TextIdent = "Disp"
		Me.grpDispImage.TitleColor = System.Drawing.SystemColors.WindowText
		Me.grpDispImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpDispImage.TitleText = "表示"
		Me.grpDispImage.TransparentBackground = True
		'
		'lblthrFreese
		'
		Me.lblthrFreese.DataIdent = ""
		Me.lblthrFreese.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.lblthrFreese.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblthrFreese.Location = New System.Drawing.Point(15, 34)
		Me.lblthrFreese.Name = "lblthrFreese"
		Me.lblthrFreese.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblthrFreese.RefreshWindow = Nothing
		Me.lblthrFreese.Size = New System.Drawing.Size(194, 15)
		Me.lblthrFreese.StopChangeEvent = True
		Me.lblthrFreese.TabIndex = 11
		' This label has an empty TextIdent and keeps the Japanese Text assigned here. Most other
		' labels pair their Text with a TextIdent key.
		Me.lblthrFreese.Text = "フリーズ画像を表示中"
		Me.lblthrFreese.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblthrFreese.TextIdent = ""
		Me.lblthrFreese.TransparentBackground = True
		Me.lblthrFreese.UnitNo = -1
		'
		'btnDispChange
		'
		Me.btnDispChange.BorderColor = System.Drawing.Color.Empty
		Me.btnDispChange.ButtonStyle = FZ_CustomControl.ButtonStyle.Off
		Me.btnDispChange.DataIdent = ""
		Me.btnDispChange.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnDispChange.DropDownMenu = Nothing
		Me.btnDispChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.btnDispChange.Icon = Nothing
		Me.btnDispChange.IconDisabled = Nothing
		Me.btnDispChange.ImageDisabled = Nothing
		Me.btnDispChange.ImageEnabledOFF = Nothing
		Me.btnDispChange.ImageEnabledON = Nothing
		Me.btnDispChange.Location = New System.Drawing.Point(234, 20)
		Me.btnDispChange.Name = "btnDispChange"
		Me.btnDispChange.RefreshWindow = Nothing
		Me.btnDispChange.Size = New System.Drawing.Size(111, 40)
		Me.btnDispChange.StopChangeEvent = True
		Me.btnDispChange.TabIndex = 10
		Me.btnDispChange.Text = "Change display"
		Me.btnDispChange.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnDispChange.TextIdent = "DispChange"
		Me.btnDispChange.TransparentBackground = False
		Me.btnDispChange.UnitNo = -1
		'
		'btnCancel
		'
		Me.btnCancel.BorderColor = System.Drawing.Color.Empty
		Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Off
		Me.btnCancel.DataIdent = ""
		Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnCancel.DropDownMenu = Nothing
		Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.btnCancel.Icon = Nothing
		Me.btnCancel.IconDisabled = Nothing
		' The three images cover the disabled, enabled-off and enabled-on states and are read from
		' the form's resources. btnPanelOK and btnDispChange set all three to Nothing instead.
		Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
		Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
		Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
		' OK sits at x 201 and Cancel at x 287, each 80 wide. OK ends at 281, leaving a 6 px gap,
		' and Cancel ends at 367. Both span y 659 to 699, inside the 743-high client area.
		' TabIndex 2 and 3 move focus to OK before Cancel.
		Me.btnCancel.Location = New System.Drawing.Point(287, 659)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.RefreshWindow = Nothing
		Me.btnCancel.Size = New System.Drawing.Size(80, 40)
		Me.btnCancel.StopChangeEvent = True
		Me.btnCancel.TabIndex = 3
		Me.btnCancel.Text = "キャンセル"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnCancel.TextIdent = "btnCancel"
		Me.btnCancel.TransparentBackground = False
		Me.btnCancel.UnitNo = -1
		'
		'btnOK
		'
		Me.btnOK.BorderColor = System.Drawing.Color.Empty
		Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Off
		Me.btnOK.DataIdent = ""
		Me.btnOK.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnOK.DropDownMenu = Nothing
		Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.btnOK.Icon = Nothing
		Me.btnOK.IconDisabled = Nothing
		Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
		Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
		Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
		Me.btnOK.Location = New System.Drawing.Point(201, 659)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.RefreshWindow = Nothing
		Me.btnOK.Size = New System.Drawing.Size(80, 40)
		Me.btnOK.StopChangeEvent = True
		Me.btnOK.TabIndex = 2
		Me.btnOK.Text = "OK"
		Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnOK.TextIdent = "btnOK"
		Me.btnOK.TransparentBackground = False
		Me.btnOK.UnitNo = -1
		'
		'tabRegion
		'
		Me.tabRegion.Controls.Add(Me.figSetControll)
		Me.tabRegion.Location = New System.Drawing.Point(4, 23)
		Me.tabRegion.Name = "tabRegion"
		Me.tabRegion.Size = New System.Drawing.Size(1016, 701)
		Me.tabRegion.TabIndex = 1
		Me.tabRegion.Text = "領域設定"
		'
		'figSetControll
		'
		Me.figSetControll.CautionMessage = "Please register the figure."
		Me.figSetControll.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
		Me.figSetControll.CircleMode = 0
		Me.figSetControll.DataIdent = "areaFigure"
		Me.figSetControll.DataIdentNum_Figure = 0
		Me.figSetControll.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.figSetControll.DeleteDisable = False
		Me.figSetControll.ExclusionMode = True
		Me.figSetControll.FigureKind = 0
		Me.figSetControll.FigureMax = 1
		Me.figSetControll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		' ImageWindow is the only place in this method where imgMain is assigned to a property
		' other than RefreshWindow.
		Me.figSetControll.ImageWindow = Me.imgMain
		Me.figSetControll.LineArrowMode = False
		Me.figSetControll.Location = New System.Drawing.Point(4, 8)
		Me.figSetControll.Name = "figSetControll"
		Me.figSetControll.NotOnlyFigureEnabled = False
		Me.figSetControll.OrNotEnabled = False
		Me.figSetControll.RefreshWindow = Nothing
		Me.figSetControll.SelectedIndex = -1
		Me.figSetControll.Size = New System.Drawing.Size(320, 420)
		Me.figSetControll.StopChangeEvent = True
		Me.figSetControll.TabIndex = 0
		Me.figSetControll.Text = "FigureSetControl1"
		Me.figSetControll.TextIdent = ""
		Me.figSetControll.TransparentBackground = True
		Me.figSetControll.UnitNo = -1
		Me.figSetControll.UnregisteredMessage = "#FullScreen"
		'
		'tabImage
		'
		Me.tabImage.Controls.Add(Me.lblOutputImage)
		Me.tabImage.Controls.Add(Me.grpOutImage)
		Me.tabImage.Location = New System.Drawing.Point(4, 23)
		Me.tabImage.Name = "tabImage"
		Me.tabImage.Size = New System.Drawing.Size(1016, 701)
		Me.tabImage.TabIndex = 2
		Me.tabImage.Text = "出力画像設定"
		'
		'lblOutputImage
		'
		Me.lblOutputImage.DataIdent = ""
		Me.lblOutputImage.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.lblOutputImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblOutputImage.Location = New System.Drawing.Point(6, 151)
		Me.lblOutputImage.Name = "lblOutputImage"
		Me.lblOutputImage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblOutputImage.RefreshWindow = Nothing
		Me.lblOutputImage.Size = New System.Drawing.Size(140, 20)
		Me.lblOutputImage.StopChangeEvent = True
		Me.lblOutputImage.TabIndex = 8
		Me.lblOutputImage.Text = "lblOutputImage"
		Me.lblOutputImage.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblOutputImage.TextIdent = "lblOutputImage"
		Me.lblOutputImage.TransparentBackground = True
		Me.lblOutputImage.UnitNo = -1
		'
		'grpOutImage
		'
		Me.grpOutImage.Controls.Add(Me.cbOutputImage)
		Me.grpOutImage.Controls.Add(Me.cmbOutImage3)
		Me.grpOutImage.Controls.Add(Me.cbOutImage3)
		Me.grpOutImage.Controls.Add(Me.cmbOutImage2)
		Me.grpOutImage.Controls.Add(Me.cbOutImage2)
		Me.grpOutImage.Controls.Add(Me.cmbOutImage1)
		Me.grpOutImage.Controls.Add(Me.cbOutImage1)
		Me.grpOutImage.Controls.Add(Me.lblOutImage0)
		Me.grpOutImage.Controls.Add(Me.cbOutImage0)
		Me.grpOutImage.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpOutImage.FrameWidth = 2
		Me.grpOutImage.Location = New System.Drawing.Point(3, 7)
		Me.grpOutImage.Name = "grpOutImage"
		Me.grpOutImage.Size = New System.Drawing.Size(366, 178)
		Me.grpOutImage.TabIndex = 9
		Me.grpOutImage.TextIdent = ""
		Me.grpOutImage.TitleColor = System.Drawing.Color.Black
		Me.grpOutImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpOutImage.TitleText = ""
		Me.grpOutImage.TransparentBackground = False
		'
		'cbOutputImage
		'
		Me.cbOutputImage.DataIdent = ""
		Me.cbOutputImage.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cbOutputImage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cbOutputImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		' At design time each output list holds only the single "<None>" entry. This bottom list
		' has an empty DataIdent and DataType BIT, unlike the three imageOutNo lists, which are
		' INTEGER.
		Me.cbOutputImage.Items.AddRange(New Object() {"<None>"})
		Me.cbOutputImage.Location = New System.Drawing.Point(153, 141)
		Me.cbOutputImage.Name = "cbOutputImage"
		Me.cbOutputImage.RefreshWindow = Me.imgMain
		Me.cbOutputImage.Size = New System.Drawing.Size(199, 21)
		Me.cbOutputImage.TabIndex = 8
		Me.cbOutputImage.UnitNo = -1
		'
		'cmbOutImage3
		'
		Me.cmbOutImage3.DataIdent = "imageOutNo3"
		' The numbered output lists store INTEGER data, while their paired checkboxes store BIT.
		' Changing one row's binding therefore means keeping the name suffix, the DataIdent suffix
		' and the data type consistent.
		Me.cmbOutImage3.DataType = FZ_CustomControl.DATATYPE.INTEGER
		Me.cmbOutImage3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbOutImage3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbOutImage3.Items.AddRange(New Object() {"<None>"})
		Me.cmbOutImage3.Location = New System.Drawing.Point(153, 101)
		Me.cmbOutImage3.Name = "cmbOutImage3"
		Me.cmbOutImage3.RefreshWindow = Me.imgMain
		Me.cmbOutImage3.Size = New System.Drawing.Size(199, 21)
		Me.cmbOutImage3.TabIndex = 7
		Me.cmbOutImage3.UnitNo = -1
		'
		'cbOutImage3
		'
		Me.cbOutImage3.DataIdent = "imageOutput3"
		Me.cbOutImage3.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cbOutImage3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cbOutImage3.Location = New System.Drawing.Point(3, 101)
		Me.cbOutImage3.Name = "cbOutImage3"
		Me.cbOutImage3.RefreshWindow = Me.imgMain
		Me.cbOutImage3.Size = New System.Drawing.Size(123, 21)
		Me.cbOutImage3.TabIndex = 6
		Me.cbOutImage3.Text = "CheckBoxEx3"
		Me.cbOutImage3.TextIdent = "cbOutImage3"
		Me.cbOutImage3.UnitNo = -1
		' ValueOff 0 and ValueOn 1 map the unchecked and checked states to the values stored under
		' the checkbox's DataIdent. Every checkbox in this method uses the same 0/1 pair.
		Me.cbOutImage3.ValueOff = 0
		Me.cbOutImage3.ValueOn = 1
		'
		'cmbOutImage2
		'
		Me.cmbOutImage2.DataIdent = "imageOutNo2"
		Me.cmbOutImage2.DataType = FZ_CustomControl.DATATYPE.INTEGER
		Me.cmbOutImage2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbOutImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbOutImage2.Items.AddRange(New Object() {"<None>"})
		Me.cmbOutImage2.Location = New System.Drawing.Point(153, 72)
		Me.cmbOutImage2.Name = "cmbOutImage2"
		Me.cmbOutImage2.RefreshWindow = Me.imgMain
		Me.cmbOutImage2.Size = New System.Drawing.Size(199, 21)
		Me.cmbOutImage2.TabIndex = 5
		Me.cmbOutImage2.UnitNo = -1
		'
		'cbOutImage2
		'
		Me.cbOutImage2.DataIdent = "imageOutput2"
		Me.cbOutImage2.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cbOutImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cbOutImage2.Location = New System.Drawing.Point(3, 72)
		Me.cbOutImage2.Name = "cbOutImage2"
		Me.cbOutImage2.RefreshWindow = Me.imgMain
		Me.cbOutImage2.Size = New System.Drawing.Size(123, 21)
		Me.cbOutImage2.TabIndex = 4
		Me.cbOutImage2.Text = "CheckBoxEx2"
		Me.cbOutImage2.TextIdent = "cbOutImage2"
		Me.cbOutImage2.UnitNo = -1
		Me.cbOutImage2.ValueOff = 0
		Me.cbOutImage2.ValueOn = 1
		'
		'cmbOutImage1
		'
		Me.cmbOutImage1.DataIdent = "imageOutNo1"
		Me.cmbOutImage1.DataType = FZ_CustomControl.DATATYPE.INTEGER
		Me.cmbOutImage1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbOutImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbOutImage1.Items.AddRange(New Object() {"<None>"})
		Me.cmbOutImage1.Location = New System.Drawing.Point(153, 43)
		Me.cmbOutImage1.Name = "cmbOutImage1"
		Me.cmbOutImage1.RefreshWindow = Me.imgMain
		Me.cmbOutImage1.Size = New System.Drawing.Size(199, 21)
		Me.cmbOutImage1.TabIndex = 3
		Me.cmbOutImage1.UnitNo = -1
		'
		'cbOutImage1
		'
		Me.cbOutImage1.DataIdent = "imageOutput1"
		Me.cbOutImage1.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cbOutImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cbOutImage1.Location = New System.Drawing.Point(3, 43)
		Me.cbOutImage1.Name = "cbOutImage1"
		Me.cbOutImage1.RefreshWindow = Me.imgMain
		Me.cbOutImage1.Size = New System.Drawing.Size(123, 21)
		Me.cbOutImage1.TabIndex = 2
		Me.cbOutImage1.Text = "CheckBoxEx1"
		Me.cbOutImage1.TextIdent = "cbOutImage1"
		Me.cbOutImage1.UnitNo = -1
		Me.cbOutImage1.ValueOff = 0
		Me.cbOutImage1.ValueOn = 1
		'
		'lblOutImage0
		'
		Me.lblOutImage0.DataIdent = ""
		Me.lblOutImage0.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.lblOutImage0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblOutImage0.Location = New System.Drawing.Point(153, 16)
		Me.lblOutImage0.Name = "lblOutImage0"
		Me.lblOutImage0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblOutImage0.RefreshWindow = Nothing
		Me.lblOutImage0.Size = New System.Drawing.Size(199, 21)
		Me.lblOutImage0.StopChangeEvent = True
		Me.lblOutImage0.TabIndex = 1
		Me.lblOutImage0.Text = "LabelEx5"
		Me.lblOutImage0.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblOutImage0.TextIdent = "lblOutImage0"
		Me.lblOutImage0.TransparentBackground = True
		Me.lblOutImage0.UnitNo = -1
		'
		'cbOutImage0
		'
		Me.cbOutImage0.Checked = True
		Me.cbOutImage0.CheckState = System.Windows.Forms.CheckState.Checked
		Me.cbOutImage0.DataIdent = "imageOutput0"
		Me.cbOutImage0.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cbOutImage0.Enabled = False
		Me.cbOutImage0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cbOutImage0.Location = New System.Drawing.Point(3, 16)
		Me.cbOutImage0.Name = "cbOutImage0"
		Me.cbOutImage0.RefreshWindow = Me.imgMain
		Me.cbOutImage0.Size = New System.Drawing.Size(123, 21)
		Me.cbOutImage0.TabIndex = 0
		Me.cbOutImage0.Text = "CheckBoxEx1"
		Me.cbOutImage0.TextIdent = "cbOutImage0"
		Me.cbOutImage0.UnitNo = -1
		Me.cbOutImage0.ValueOff = 0
		Me.cbOutImage0.ValueOn = 1
		'
		'btnPage21
		'
		Me.btnPage21.BorderColor = System.Drawing.Color.Empty
		Me.btnPage21.ButtonStyle = FZ_CustomControl.ButtonStyle.Off
		Me.btnPage21.DataIdent = ""
		Me.btnPage21.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnPage21.DropDownMenu = Nothing
		Me.btnPage21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.btnPage21.Icon = Nothing
		Me.btnPage21.IconDisabled = Nothing
		Me.btnPage21.ImageDisabled = Nothing
		Me.btnPage21.ImageEnabledOFF = Nothing
		Me.btnPage21.ImageEnabledON = Nothing
		Me.btnPage21.Location = New System.Drawing.Point(169, 131)
		Me.btnPage21.Name = "btnPage21"
		Me.btnPage21.RefreshWindow = Nothing
		Me.btnPage21.Size = New System.Drawing.Size(95, 35)
		Me.btnPage21.StopChangeEvent = True
		Me.btnPage21.TabIndex = 68
		Me.btnPage21.Text = "JudgePage21"
		Me.btnPage21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnPage21.TextIdent = "JudgePage1"
		Me.btnPage21.TransparentBackground = False
		Me.btnPage21.UnitNo = -1
		'
		'btnPage20
		'
		Me.btnPage20.BorderColor = System.Drawing.Color.Empty
		Me.btnPage20.ButtonStyle = FZ_CustomControl.ButtonStyle.Off
		Me.btnPage20.DataIdent = ""
		Me.btnPage20.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnPage20.DropDownMenu = Nothing
		Me.btnPage20.Enabled = False
		Me.btnPage20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.btnPage20.Icon = Nothing
		Me.btnPage20.IconDisabled = Nothing
		Me.btnPage20.ImageDisabled = Nothing
		Me.btnPage20.ImageEnabledOFF = Nothing
		Me.btnPage20.ImageEnabledON = Nothing
		Me.btnPage20.Location = New System.Drawing.Point(47, 131)
		Me.btnPage20.Name = "btnPage20"
		Me.btnPage20.RefreshWindow = Nothing
		Me.btnPage20.Size = New System.Drawing.Size(95, 35)
		Me.btnPage20.StopChangeEvent = True
		Me.btnPage20.TabIndex = 67
		Me.btnPage20.Text = "JudgePage20"
		Me.btnPage20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnPage20.TextIdent = "JudgePage0"
		Me.btnPage20.TransparentBackground = False
		Me.btnPage20.UnitNo = -1
		'
		'cmbExtJudge4
		'
		Me.cmbExtJudge4.DataIdent = "testDispCond3"
		Me.cmbExtJudge4.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cmbExtJudge4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbExtJudge4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbExtJudge4.Location = New System.Drawing.Point(47, 105)
		Me.cmbExtJudge4.Name = "cmbExtJudge4"
		Me.cmbExtJudge4.RefreshWindow = Me.imgMain
		Me.cmbExtJudge4.Size = New System.Drawing.Size(217, 21)
		Me.cmbExtJudge4.TabIndex = 66
		Me.cmbExtJudge4.UnitNo = -1
		'
		'cmbExtJudge3
		'
		Me.cmbExtJudge3.DataIdent = "testDispCond2"
		Me.cmbExtJudge3.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cmbExtJudge3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbExtJudge3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbExtJudge3.Location = New System.Drawing.Point(47, 78)
		Me.cmbExtJudge3.Name = "cmbExtJudge3"
		Me.cmbExtJudge3.RefreshWindow = Me.imgMain
		Me.cmbExtJudge3.Size = New System.Drawing.Size(217, 21)
		Me.cmbExtJudge3.TabIndex = 65
		Me.cmbExtJudge3.UnitNo = -1
		'
		'cmbExtJudge2
		'
		Me.cmbExtJudge2.DataIdent = "testDispCond1"
		Me.cmbExtJudge2.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cmbExtJudge2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbExtJudge2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbExtJudge2.Location = New System.Drawing.Point(47, 51)
		Me.cmbExtJudge2.Name = "cmbExtJudge2"
		Me.cmbExtJudge2.RefreshWindow = Me.imgMain
		Me.cmbExtJudge2.Size = New System.Drawing.Size(217, 21)
		Me.cmbExtJudge2.TabIndex = 64
		Me.cmbExtJudge2.UnitNo = -1
		'
		'cmbExtJudge1
		'
		Me.cmbExtJudge1.DataIdent = "testDispCond0"
		Me.cmbExtJudge1.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.cmbExtJudge1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbExtJudge1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbExtJudge1.Location = New System.Drawing.Point(47, 24)
		Me.cmbExtJudge1.Name = "cmbExtJudge1"
		Me.cmbExtJudge1.RefreshWindow = Me.imgMain
		Me.cmbExtJudge1.Size = New System.Drawing.Size(217, 21)
		Me.cmbExtJudge1.TabIndex = 63
		Me.cmbExtJudge1.UnitNo = -1
		'
		'chkJudge2
		'
		Me.chkJudge2.DataIdent = "testDispFlag1"
		Me.chkJudge2.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.chkJudge2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkJudge2.Location = New System.Drawing.Point(16, 49)
		Me.chkJudge2.Name = "chkJudge2"
		Me.chkJudge2.RefreshWindow = Me.imgMain
		Me.chkJudge2.Size = New System.Drawing.Size(25, 25)
		' The TabIndex values run 59 for chkJudge1, 60 for chkJudge4, 61 for chkJudge3 and 62 for
		' chkJudge2, then 63 to 66 for the lists in order. Tab therefore visits the checkboxes as
		' 1, 4, 3, 2.
		Me.chkJudge2.TabIndex = 62
		Me.chkJudge2.TextIdent = ""
		Me.chkJudge2.UnitNo = -1
		Me.chkJudge2.ValueOff = 0
		Me.chkJudge2.ValueOn = 1
		'
		'chkJudge3
		'
		Me.chkJudge3.DataIdent = "testDispFlag2"
		Me.chkJudge3.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.chkJudge3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkJudge3.Location = New System.Drawing.Point(16, 76)
		Me.chkJudge3.Name = "chkJudge3"
		Me.chkJudge3.RefreshWindow = Me.imgMain
		Me.chkJudge3.Size = New System.Drawing.Size(25, 25)
		Me.chkJudge3.TabIndex = 61
		Me.chkJudge3.TextIdent = ""
		Me.chkJudge3.UnitNo = -1
		Me.chkJudge3.ValueOff = 0
		Me.chkJudge3.ValueOn = 1
		'
		'chkJudge4
		'
		Me.chkJudge4.DataIdent = "testDispFlag3"
		Me.chkJudge4.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.chkJudge4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkJudge4.Location = New System.Drawing.Point(16, 103)
		Me.chkJudge4.Name = "chkJudge4"
		Me.chkJudge4.RefreshWindow = Me.imgMain
		Me.chkJudge4.Size = New System.Drawing.Size(25, 25)
		Me.chkJudge4.TabIndex = 60
		Me.chkJudge4.TextIdent = ""
		Me.chkJudge4.UnitNo = -1
		Me.chkJudge4.ValueOff = 0
		Me.chkJudge4.ValueOn = 1
		'
		'chkJudge1
		'
		Me.chkJudge1.DataIdent = "testDispFlag0"
		Me.chkJudge1.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.chkJudge1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkJudge1.Location = New System.Drawing.Point(16, 22)
		Me.chkJudge1.Name = "chkJudge1"
		Me.chkJudge1.RefreshWindow = Me.imgMain
		Me.chkJudge1.Size = New System.Drawing.Size(25, 25)
		Me.chkJudge1.TabIndex = 59
		Me.chkJudge1.TextIdent = ""
		Me.chkJudge1.UnitNo = -1
		Me.chkJudge1.ValueOff = 0
		Me.chkJudge1.ValueOn = 1
		'
		'Labeling_MaxLabelNum
		'
		Me.Labeling_MaxLabelNum.BackColor = System.Drawing.SystemColors.Window
		Me.Labeling_MaxLabelNum.DataIdent = "maxLabelNum"
		Me.Labeling_MaxLabelNum.DataType = FZ_CustomControl.DATATYPE.BIT
		Me.Labeling_MaxLabelNum.DecimalDigits = 0
		Me.Labeling_MaxLabelNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.Labeling_MaxLabelNum.ForeColor = System.Drawing.Color.Black
		Me.Labeling_MaxLabelNum.Location = New System.Drawing.Point(264, 144)
		Me.Labeling_MaxLabelNum.MaxValue = 10000.0R
		Me.Labeling_MaxLabelNum.Measurement = 0.0R
		Me.Labeling_MaxLabelNum.MinValue = 1.0R
		Me.Labeling_MaxLabelNum.Name = "Labeling_MaxLabelNum"
		Me.Labeling_MaxLabelNum.RefreshWindow = Nothing
		Me.Labeling_MaxLabelNum.Size = New System.Drawing.Size(82, 20)
		Me.Labeling_MaxLabelNum.StopChangeEvent = True
		Me.Labeling_MaxLabelNum.TabIndex = 98
		Me.Labeling_MaxLabelNum.TextIdent = ""
		Me.Labeling_MaxLabelNum.TransparentBackground = False
		Me.Labeling_MaxLabelNum.UnitNo = -1
		Me.Labeling_MaxLabelNum.Value = 0.0R
		'
		'LabelEx5
		'
		Me.LabelEx5.DataIdent = ""
		Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx5.Location = New System.Drawing.Point(8, 144)
		Me.LabelEx5.Name = "LabelEx5"
		Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx5.RefreshWindow = Nothing
		Me.LabelEx5.Size = New System.Drawing.Size(168, 16)
		Me.LabelEx5.StopChangeEvent = True
		Me.LabelEx5.TabIndex = 99
		' The caption ends in a colon to read as the prompt for the field to its right. TextIdent
		' "LabelMaxNum" is its separate key.
		Me.LabelEx5.Text = "ラベル最大数:"
		Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx5.TextIdent = "LabelMaxNum"
		Me.LabelEx5.TransparentBackground = True
		Me.LabelEx5.UnitNo = -1
		'
		'NormalForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(1022, 743)
		Me.ControlBox = False
		' tcNormal is added before tsbNormal, so it sits first in the form's Controls collection
		' and is topmost in z-order.
		Me.Controls.Add(Me.tcNormal)
		Me.Controls.Add(Me.tsbNormal)
		Me.Name = "NormalForm"
		' Each ResumeLayout(False) re-enables layout logic for one container without forcing a
		' layout pass right away. Calling it per tab and group here means no container
		' recalculates its children partway through the sequence.
		Me.tcNormal.ResumeLayout(False)
		Me.tabFilter.ResumeLayout(False)
		Me.grpLabelingSetting.ResumeLayout(False)
		Me.grpDisplay.ResumeLayout(False)
		Me.grpDetector.ResumeLayout(False)
		Me.Detector_grpSizeAndStrength.ResumeLayout(False)
		Me.Detector_grpLevelAndSize.ResumeLayout(False)
		Me.Detector_grpAdvancedSetting.ResumeLayout(False)
		Me.Detector_grpDirectionSelect.ResumeLayout(False)
		Me.grpEvenEmpha.ResumeLayout(False)
		Me.EvenEmpha_grpNormalSetting.ResumeLayout(False)
		Me.grpDefect.ResumeLayout(False)
		Me.Defect_grpMaskSetting.ResumeLayout(False)
		Me.Defect_grpMode.ResumeLayout(False)
		Me.Defect_grpNoise.ResumeLayout(False)
		Me.grpTarget.ResumeLayout(False)
		Me.grpColorGray.ResumeLayout(False)
		' EndInit closes the ISupportInitialize batch for this picture control, so properties
		' assigned during initialization take effect together. It sits between the group resumes,
		' like the one for pbMoveLine further down.
		CType(Me.ColorGray_pic, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpLabeling.ResumeLayout(False)
		Me.grpCalc.ResumeLayout(False)
		Me.grpCustom.ResumeLayout(False)
		Me.grpExtract.ResumeLayout(False)
		Me.grpShading.ResumeLayout(False)
		Me.grpHalation.ResumeLayout(False)
		Me.grpListFilter.ResumeLayout(False)
		CType(Me.pbMoveLine, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpEven.ResumeLayout(False)
		Me.grpBinary.ResumeLayout(False)
		Me.grpMultiImg.ResumeLayout(False)
		Me.grpNormal.ResumeLayout(False)
		' The display group, both tab pages and the output-image group resume last among the
		' children, because their contents are assigned in this method.
		Me.grpDispImage.ResumeLayout(False)
		Me.tabRegion.ResumeLayout(False)
		Me.tabImage.ResumeLayout(False)
		Me.grpOutImage.ResumeLayout(False)
		' The form's own ResumeLayout comes after every child container has resumed, so the form's
		' layout runs with all nested settings already in place.
		Me.ResumeLayout(False)

	End Sub
#End Region

End Class
