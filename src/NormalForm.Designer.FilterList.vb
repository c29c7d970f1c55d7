Imports FZ_CustomControl    '追加Ver2.0.0.0☆


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Runs at form set-up to lay out the filter list panel and the preprocessing groups that are
    ''' bound to data keys. The DebuggerStepThrough attribute makes the debugger step over this long
    ''' block of property assignments instead of stopping on each one. Every control it configures
    ''' is a field of NormalForm created elsewhere; this method only sets their properties, parents
    ''' and list contents. Child controls are placed in their groups through Controls.Add, so each
    ''' Location below is measured from the top-left corner of its parent group, not from the form.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFilterList()
        ' Icon images for the three icon buttons are loaded through this manager, which reads
        ' NormalForm's resources by keys of the form "<control name>.Icon". If a button is renamed
        ' but its resource key is not, GetObject returns Nothing and the button ends up with no
        ' icon rather than raising an error.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        ' Sixteen blank rows are built here and added to listFilter in one AddRange call further
        ' down. Each is created with an empty first-column text and no subitems, so the list opens
        ' with 16 empty rows whose No., item and measure cells are filled in later.
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        '
        'Halation_lsRed
        '
        Halation_lsRed.MaxValue = 255
        ' Together with MaxValue 255 on the line above, the slider spans 0 to 255. UppValue is
        ' also 255 further down, so the upper handle starts at the top of the range.
        Halation_lsRed.MinValue = 0
        Halation_lsRed.Name = "Halation_lsRed"
        Halation_lsRed.PushMargin = 500
        ' Value-editing controls in this method point RefreshWindow at imgMain, while plain labels
        ' and the list buttons leave it Nothing. Keep that split when adding a control of either
        ' kind.
        Halation_lsRed.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Halation_lsRed.Size = New System.Drawing.Size(320, 80)
        Halation_lsRed.SliderPosReverse = False
        Halation_lsRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NORMAL
        ' A small step moves the value by 1 unit within the 0 to 255 range.
        Halation_lsRed.SmallChange = 1.0R
        Halation_lsRed.StopChangeEvent = True
        Halation_lsRed.TabIndex = 26
        ' Text is the placeholder "LimitSlider2" and TextIdent is empty, so no caption key is
        ' given for this slider.
        Halation_lsRed.Text = "LimitSlider2"
        Halation_lsRed.TextIdent = ""
        ' With ticks every 25 units over 0 to 255, eleven marks are drawn, at 0, 25, 50 and so on
        ' up to 250; 255 itself gets no mark.
        Halation_lsRed.TickFrequency = 25.0R
        Halation_lsRed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Halation_lsRed.TransparentBackground = True
        Halation_lsRed.UnitNo = -1
        Halation_lsRed.UppValue = 255
        '
        'Halation_lblRed
        '
        Halation_lblRed.DataIdent = ""
        ' The label carries a string DataType and an empty DataIdent, so it names no data key. It
        ' only shows the fixed text "R :".
        Halation_lblRed.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Halation_lblRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' At y 157 the label sits 24 pixels below Halation_rbInd (y 133), under the
        ' individual-colour radio button rather than the common one at y 20.
        Halation_lblRed.Location = New System.Drawing.Point(32, 157)
        Halation_lblRed.Name = "Halation_lblRed"
        ' ChrW(0) is the Windows Forms convention for "no masking character", so the text is shown
        ' as written.
        Halation_lblRed.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Halation_lblRed.RefreshWindow = Nothing
        Halation_lblRed.Size = New System.Drawing.Size(200, 18)
        Halation_lblRed.StopChangeEvent = True
        Halation_lblRed.TabIndex = 25
        Halation_lblRed.Text = "R :"
        Halation_lblRed.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Halation_lblRed.TextIdent = ""
        Halation_lblRed.TransparentBackground = True
        Halation_lblRed.UnitNo = -1
        '
        'Halation_lsCommon
        '
        Halation_lsCommon.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NORMAL
        Halation_lsCommon.DataIdent = ""
        ' The slider stores two bounds under separate keys: the low handle under
        ' Halation_lowCommon and the upper one under Halation_uppCommon. DataIdent itself stays
        ' empty because the single-value key is not used.
        Halation_lsCommon.DataIdentLow = "Halation_lowCommon"
        Halation_lsCommon.DataIdentUpp = "Halation_uppCommon"
        Halation_lsCommon.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Halation_lsCommon.DecimalDigits = 0
        ' Interval is 100 here and on nothing else shown in this panel; Even_ssLevel uses 10 and
        ' normal_valFilterCount uses 1.
        Halation_lsCommon.Interval = 100
        ' Large steps move by 10 units against small steps of 1, so ten small steps equal one
        ' large step.
        Halation_lsCommon.LargeChange = 10.0R
        Halation_lsCommon.Location = New System.Drawing.Point(32, 47)
        ' LowValue 0 and UppValue 255 start the two handles at MinValue and MaxValue, so the whole
        ' 0 to 255 band is selected by default.
        Halation_lsCommon.LowValue = 0.0R
        Halation_lsCommon.MaxValue = 255
        Halation_lsCommon.MinValue = 0
        Halation_lsCommon.Name = "Halation_lsCommon"
        Halation_lsCommon.PushMargin = 500
        Halation_lsCommon.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        ' At (32, 47) and 80 pixels tall, the slider ends at y 127, just above Halation_rbInd at y
        ' 133.
        Halation_lsCommon.Size = New System.Drawing.Size(320, 80)
        Halation_lsCommon.SliderPosReverse = False
        Halation_lsCommon.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NORMAL
        Halation_lsCommon.SmallChange = 1.0R
        Halation_lsCommon.StopChangeEvent = True
        Halation_lsCommon.TabIndex = 24
        Halation_lsCommon.Text = "LimitSlider1"
        Halation_lsCommon.TextIdent = ""
        Halation_lsCommon.TickFrequency = 25.0R
        Halation_lsCommon.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Halation_lsCommon.TransparentBackground = True
        Halation_lsCommon.UnitNo = -1
        Halation_lsCommon.UppValue = 255
        '
        'Halation_rbInd
        '
        Halation_rbInd.DataIdent = "Halation_colorMode"
        Halation_rbInd.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Halation_rbInd.Location = New System.Drawing.Point(16, 133)
        Halation_rbInd.Name = "Halation_rbInd"
        Halation_rbInd.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Halation_rbInd.Size = New System.Drawing.Size(125, 21)
        Halation_rbInd.TabIndex = 23
        Halation_rbInd.Text = "RGBIndividual"
        Halation_rbInd.TextIdent = "RGBIndividual"
        Halation_rbInd.TransparentBackground = True
        Halation_rbInd.UnitNo = -1
        ' Value 1 is what this button represents under Halation_colorMode. It must stay distinct
        ' from Halation_rbCommon's 0, or the two choices could not be told apart.
        Halation_rbInd.Value = 1
        '
        'Halation_rbCommon
        '
        Halation_rbCommon.DataIdent = "Halation_colorMode"
        Halation_rbCommon.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        ' At y 20 this button heads the group, above Halation_lsCommon at y 47, while
        ' Halation_rbInd sits lower at y 133.
        Halation_rbCommon.Location = New System.Drawing.Point(16, 20)
        Halation_rbCommon.Name = "Halation_rbCommon"
        Halation_rbCommon.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Halation_rbCommon.Size = New System.Drawing.Size(112, 21)
        Halation_rbCommon.TabIndex = 22
        Halation_rbCommon.Text = "RGBCommon"
        Halation_rbCommon.TextIdent = "RGBCommon"
        Halation_rbCommon.TransparentBackground = True
        Halation_rbCommon.UnitNo = -1
        ' Value 0 is this button's number under the shared Halation_colorMode key.
        Halation_rbCommon.Value = 0
        '
        'grpListFilter
        '
        Me.grpListFilter.Controls.Add(Me.pbMoveLine)
        Me.grpListFilter.Controls.Add(Me.btnFilterDisable)
        Me.grpListFilter.Controls.Add(Me.btnFilterMoveDown)
        Me.grpListFilter.Controls.Add(Me.btnPast)
        Me.grpListFilter.Controls.Add(Me.btnCopy)
        Me.grpListFilter.Controls.Add(Me.btnInsert)
        ' The list is added after pbMoveLine, so the line draws above the list as well as above
        ' the buttons.
        Me.grpListFilter.Controls.Add(Me.listFilter)
        Me.grpListFilter.Controls.Add(Me.btnClear)
        Me.grpListFilter.Controls.Add(Me.btnFilterMoveUp)
        Me.grpListFilter.Controls.Add(Me.btnAdd)
        Me.grpListFilter.Controls.Add(Me.btnEdit)
        Me.grpListFilter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpListFilter.FrameWidth = 2
        Me.grpListFilter.Location = New System.Drawing.Point(6, 104)
        Me.grpListFilter.Name = "grpListFilter"
        ' The group is 366 by 478. The list's 308-pixel height ends at y 371, the first button row
        ' runs from 377 to 417 and the second from 424 to 464, which leaves 14 pixels below the
        ' last row.
        Me.grpListFilter.Size = New System.Drawing.Size(366, 478)
        Me.grpListFilter.TabIndex = 25
        Me.grpListFilter.TextIdent = "grpFilterSetView"
        Me.grpListFilter.TitleColor = System.Drawing.Color.Black
        Me.grpListFilter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' TitleText holds the Japanese caption "filter settings list", and TextIdent
        ' grpFilterSetView is kept alongside it as the identifier for that caption.
        Me.grpListFilter.TitleText = "フィルタ設定一覧"
        Me.grpListFilter.TransparentBackground = True
        '
        'pbMoveLine
        '
        Me.pbMoveLine.BackColor = System.Drawing.Color.Black
        ' At y 433 and 300 pixels wide from x 24, the hidden 2-pixel line crosses the btnCopy and
        ' btnPast row (y 424 to 464). Because of its z-order it would cover part of those buttons
        ' whenever it is made visible.
        Me.pbMoveLine.Location = New System.Drawing.Point(24, 433)
        Me.pbMoveLine.Name = "pbMoveLine"
        Me.pbMoveLine.Size = New System.Drawing.Size(300, 2)
        Me.pbMoveLine.TabIndex = 0
        Me.pbMoveLine.TabStop = False
        ' The line starts hidden and takes no keyboard focus, so it has no effect until some other
        ' code sets Visible.
        Me.pbMoveLine.Visible = False
        '
        'btnFilterDisable
        '
        Me.btnFilterDisable.BorderColor = System.Drawing.Color.Empty
        Me.btnFilterDisable.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        ' The three icon buttons each have their own DataIdent (FilterDisable, FilterMoveDown,
        ' FilterMoveUp) with a Boolean DataType. The six text buttons below all share
        ' filterSetting00.
        Me.btnFilterDisable.DataIdent = "FilterDisable"
        Me.btnFilterDisable.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnFilterDisable.DropDownMenu = Nothing
        ' Of the three icon buttons, only this one starts disabled. FilterMoveDown and
        ' FilterMoveUp have no Enabled assignment here.
        Me.btnFilterDisable.Enabled = False
        Me.btnFilterDisable.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Both the normal and the disabled icon come from the resource file. Because ImageDisabled
        ' and the ImageEnabled pair are Nothing, these two icons are the button's only images.
        Me.btnFilterDisable.Icon = CType(resources.GetObject("btnFilterDisable.Icon"), System.Drawing.Image)
        Me.btnFilterDisable.IconDisabled = CType(resources.GetObject("btnFilterDisable.IconDisabled"), System.Drawing.Image)
        Me.btnFilterDisable.ImageDisabled = Nothing
        Me.btnFilterDisable.ImageEnabledOFF = Nothing
        Me.btnFilterDisable.ImageEnabledON = Nothing
        ' The icon buttons are 40 pixels wide and placed at x 229, 270 and 311, with a 1-pixel gap
        ' between them. The row ends at x 351 inside the 366-pixel group.
        Me.btnFilterDisable.Location = New System.Drawing.Point(311, 17)
        Me.btnFilterDisable.Name = "btnFilterDisable"
        Me.btnFilterDisable.RefreshWindow = Nothing
        Me.btnFilterDisable.Size = New System.Drawing.Size(40, 40)
        Me.btnFilterDisable.StopChangeEvent = True
        Me.btnFilterDisable.TabIndex = 14
        Me.btnFilterDisable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFilterDisable.TextIdent = ""
        Me.btnFilterDisable.TransparentBackground = False
        Me.btnFilterDisable.UnitNo = -1
        '
        'btnFilterMoveDown
        '
        Me.btnFilterMoveDown.BorderColor = System.Drawing.Color.Empty
        Me.btnFilterMoveDown.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnFilterMoveDown.DataIdent = "FilterMoveDown"
        Me.btnFilterMoveDown.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnFilterMoveDown.DropDownMenu = Nothing
        Me.btnFilterMoveDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnFilterMoveDown.Icon = CType(resources.GetObject("btnFilterMoveDown.Icon"), System.Drawing.Image)
        Me.btnFilterMoveDown.IconDisabled = CType(resources.GetObject("btnFilterMoveDown.IconDisabled"), System.Drawing.Image)
        Me.btnFilterMoveDown.ImageDisabled = Nothing
        Me.btnFilterMoveDown.ImageEnabledOFF = Nothing
        Me.btnFilterMoveDown.ImageEnabledON = Nothing
        ' The middle of the three icon buttons: 270 is 229 + 40 + 1, the end of btnFilterMoveUp
        ' plus the gap.
        Me.btnFilterMoveDown.Location = New System.Drawing.Point(270, 17)
        Me.btnFilterMoveDown.Name = "btnFilterMoveDown"
        Me.btnFilterMoveDown.RefreshWindow = Nothing
        Me.btnFilterMoveDown.Size = New System.Drawing.Size(40, 40)
        Me.btnFilterMoveDown.StopChangeEvent = True
        Me.btnFilterMoveDown.TabIndex = 13
        Me.btnFilterMoveDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFilterMoveDown.TextIdent = ""
        Me.btnFilterMoveDown.TransparentBackground = False
        Me.btnFilterMoveDown.UnitNo = -1
        '
        'btnPast
        '
        Me.btnPast.BorderColor = System.Drawing.Color.Empty
        Me.btnPast.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        ' btnPast, btnCopy, btnInsert, btnClear, btnAdd and btnEdit all share DataIdent
        ' filterSetting00 with a Boolean DataType. The key does not tell them apart; their Name
        ' and TextIdent differ.
        Me.btnPast.DataIdent = "filterSetting00"
        Me.btnPast.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnPast.DropDownMenu = Nothing
        ' Paste starts disabled, as do copy, insert, delete and edit. Only btnAdd among the text
        ' buttons has no Enabled = False.
        Me.btnPast.Enabled = False
        Me.btnPast.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Text buttons carry no icon or images at all and show only their Text.
        Me.btnPast.Icon = Nothing
        Me.btnPast.IconDisabled = Nothing
        Me.btnPast.ImageDisabled = Nothing
        Me.btnPast.ImageEnabledOFF = Nothing
        Me.btnPast.ImageEnabledON = Nothing
        ' In the second row, btnCopy sits at x 15 and btnPast at x 100. That is 15 + 80 + 5, the
        ' same 5-pixel spacing as the first row.
        Me.btnPast.Location = New System.Drawing.Point(100, 424)
        Me.btnPast.Name = "btnPast"
        Me.btnPast.RefreshWindow = Nothing
        Me.btnPast.Size = New System.Drawing.Size(80, 40)
        Me.btnPast.StopChangeEvent = True
        Me.btnPast.TabIndex = 12
        ' The Japanese Text means "paste". TextIdent btnPast is the matching caption key, and the
        ' name is used exactly as it stands.
        Me.btnPast.Text = "貼付"
        Me.btnPast.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPast.TextIdent = "btnPast"
        Me.btnPast.TransparentBackground = False
        Me.btnPast.UnitNo = -1
        '
        'btnCopy
        '
        Me.btnCopy.BorderColor = System.Drawing.Color.Empty
        Me.btnCopy.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnCopy.DataIdent = "filterSetting00"
        Me.btnCopy.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnCopy.DropDownMenu = Nothing
        Me.btnCopy.Enabled = False
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCopy.Icon = Nothing
        Me.btnCopy.IconDisabled = Nothing
        Me.btnCopy.ImageDisabled = Nothing
        Me.btnCopy.ImageEnabledOFF = Nothing
        Me.btnCopy.ImageEnabledON = Nothing
        ' btnCopy opens the second row at the same x 15 as btnAdd in the first row, so the two
        ' rows line up in columns.
        Me.btnCopy.Location = New System.Drawing.Point(15, 424)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.RefreshWindow = Nothing
        Me.btnCopy.Size = New System.Drawing.Size(80, 40)
        Me.btnCopy.StopChangeEvent = True
        Me.btnCopy.TabIndex = 11
        Me.btnCopy.Text = "コピー"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.TextIdent = "btnCopy"
        Me.btnCopy.TransparentBackground = False
        Me.btnCopy.UnitNo = -1
        '
        'btnInsert
        '
        Me.btnInsert.BorderColor = System.Drawing.Color.Empty
        Me.btnInsert.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnInsert.DataIdent = "filterSetting00"
        Me.btnInsert.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnInsert.DropDownMenu = Nothing
        Me.btnInsert.Enabled = False
        Me.btnInsert.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnInsert.Icon = Nothing
        Me.btnInsert.IconDisabled = Nothing
        Me.btnInsert.ImageDisabled = Nothing
        Me.btnInsert.ImageEnabledOFF = Nothing
        Me.btnInsert.ImageEnabledON = Nothing
        ' Insert is the second column of the first row: 15 + 80 + 5 = 100.
        Me.btnInsert.Location = New System.Drawing.Point(100, 377)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.RefreshWindow = Nothing
        Me.btnInsert.Size = New System.Drawing.Size(80, 40)
        Me.btnInsert.StopChangeEvent = True
        Me.btnInsert.TabIndex = 10
        Me.btnInsert.Text = "挿入"
        Me.btnInsert.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInsert.TextIdent = "btnInsert"
        Me.btnInsert.TransparentBackground = False
        Me.btnInsert.UnitNo = -1
        '
        'listFilter
        '
        Me.listFilter.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chNo, Me.clmItem, Me.clmFilterEnable})
        Me.listFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' FullRowSelect makes a click on any column select the whole row, not just the first cell.
        Me.listFilter.FullRowSelect = True
        ' Nonclickable headers do not respond to clicks, so the list cannot be re-sorted from its
        ' header.
        Me.listFilter.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        ' All 16 blank rows built at the top of the method are added in order. Row i of the list
        ' is therefore ListViewItem(i+1) until other code changes the list.
        Me.listFilter.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16})
        Me.listFilter.Location = New System.Drawing.Point(13, 63)
        Me.listFilter.Name = "listFilter"
        ' The column widths 40 + 245 + 50 add up to 335, which fits within the list's 340-pixel
        ' width with 5 pixels to spare.
        Me.listFilter.Size = New System.Drawing.Size(340, 308)
        Me.listFilter.TabIndex = 0
        Me.listFilter.UseCompatibleStateImageBehavior = False
        ' Details view is what makes the three columns and their headers appear. In other views
        ' the Columns set above would not be shown.
        Me.listFilter.View = System.Windows.Forms.View.Details
        '
        'chNo
        '
        Me.chNo.Text = "No."
        Me.chNo.Width = 40
        '
        'clmItem
        '
        Me.clmItem.Text = "項目名"
        ' The item-name column gets most of the width; the Japanese header means "item name".
        Me.clmItem.Width = 245
        '
        'clmFilterEnable
        '
        Me.clmFilterEnable.Text = "計測"
        ' The Japanese header means "measurement", matching the clmFilterEnable name of this third
        ' column.
        Me.clmFilterEnable.Width = 50
        '
        'btnClear
        '
        Me.btnClear.BorderColor = System.Drawing.Color.Empty
        Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnClear.DataIdent = "filterSetting00"
        Me.btnClear.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnClear.DropDownMenu = Nothing
        ' Delete starts disabled along with edit, insert, copy and paste.
        Me.btnClear.Enabled = False
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClear.Icon = Nothing
        Me.btnClear.IconDisabled = Nothing
        Me.btnClear.ImageDisabled = Nothing
        Me.btnClear.ImageEnabledOFF = Nothing
        Me.btnClear.ImageEnabledON = Nothing
        ' btnClear closes the first row: 15, 100, 185 and 270, each 80 wide with 5-pixel gaps. It
        ' ends at x 350, inside the list's right edge at 353.
        Me.btnClear.Location = New System.Drawing.Point(270, 377)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RefreshWindow = Nothing
        Me.btnClear.Size = New System.Drawing.Size(80, 40)
        Me.btnClear.StopChangeEvent = True
        Me.btnClear.TabIndex = 9
        Me.btnClear.Text = "削除"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' TextIdent is btnDelete rather than the control's name, so anything keyed on TextIdent
        ' must use that string and not btnClear.
        Me.btnClear.TextIdent = "btnDelete"
        Me.btnClear.TransparentBackground = False
        Me.btnClear.UnitNo = -1
        '
        'btnFilterMoveUp
        '
        Me.btnFilterMoveUp.BorderColor = System.Drawing.Color.Empty
        Me.btnFilterMoveUp.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnFilterMoveUp.DataIdent = "FilterMoveUp"
        Me.btnFilterMoveUp.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnFilterMoveUp.DropDownMenu = Nothing
        Me.btnFilterMoveUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnFilterMoveUp.Icon = CType(resources.GetObject("btnFilterMoveUp.Icon"), System.Drawing.Image)
        Me.btnFilterMoveUp.IconDisabled = CType(resources.GetObject("btnFilterMoveUp.IconDisabled"), System.Drawing.Image)
        Me.btnFilterMoveUp.ImageDisabled = Nothing
        Me.btnFilterMoveUp.ImageEnabledOFF = Nothing
        Me.btnFilterMoveUp.ImageEnabledON = Nothing
        ' The move-up button is the leftmost of the three icon buttons, at x 229.
        Me.btnFilterMoveUp.Location = New System.Drawing.Point(229, 17)
        Me.btnFilterMoveUp.Name = "btnFilterMoveUp"
        Me.btnFilterMoveUp.RefreshWindow = Nothing
        Me.btnFilterMoveUp.Size = New System.Drawing.Size(40, 40)
        Me.btnFilterMoveUp.StopChangeEvent = True
        Me.btnFilterMoveUp.TabIndex = 7
        Me.btnFilterMoveUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFilterMoveUp.TextIdent = ""
        Me.btnFilterMoveUp.TransparentBackground = False
        Me.btnFilterMoveUp.UnitNo = -1
        '
        'btnAdd
        '
        Me.btnAdd.BorderColor = System.Drawing.Color.Empty
        Me.btnAdd.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnAdd.DataIdent = "filterSetting00"
        Me.btnAdd.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnAdd.DropDownMenu = Nothing
        Me.btnAdd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAdd.Icon = Nothing
        Me.btnAdd.IconDisabled = Nothing
        Me.btnAdd.ImageDisabled = Nothing
        Me.btnAdd.ImageEnabledOFF = Nothing
        Me.btnAdd.ImageEnabledON = Nothing
        ' Add is the only text button left enabled at start, so it is the one action open on the
        ' list before anything else changes the button states.
        Me.btnAdd.Location = New System.Drawing.Point(15, 377)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.RefreshWindow = Nothing
        Me.btnAdd.Size = New System.Drawing.Size(80, 40)
        Me.btnAdd.StopChangeEvent = True
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "追加"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.TextIdent = "btnAdd"
        Me.btnAdd.TransparentBackground = False
        Me.btnAdd.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnEdit.DataIdent = "filterSetting00"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BOOLEAN
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        ' Edit is the third column of the first row: 100 + 80 + 5 = 185.
        Me.btnEdit.Location = New System.Drawing.Point(185, 377)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 5
        Me.btnEdit.Text = "編集"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = "btnEdit"
        Me.btnEdit.TransparentBackground = False
        Me.btnEdit.UnitNo = -1
        '
        'grpEven
        '
        Me.grpEven.Controls.Add(Me.Even_picColor2)
        Me.grpEven.Controls.Add(Me.Even_picColor1)
        Me.grpEven.Controls.Add(Me.Even_picDir2)
        Me.grpEven.Controls.Add(Me.Even_picDir1)
        Me.grpEven.Controls.Add(Me.Even_lvlEvenMode)
        Me.grpEven.Controls.Add(Me.Even_cmbMode)
        Me.grpEven.Controls.Add(Me.Even_lblColor2)
        Me.grpEven.Controls.Add(Me.Even_lblColor1)
        Me.grpEven.Controls.Add(Me.Even_csColor2)
        Me.grpEven.Controls.Add(Me.Even_csColor1)
        Me.grpEven.Controls.Add(Me.Even_ssLevel)
        Me.grpEven.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEven.FrameWidth = 2
        ' grpEven is placed at (800, 117), away from the list group, and starts hidden.
        Me.grpEven.Location = New System.Drawing.Point(800, 117)
        Me.grpEven.Name = "grpEven"
        Me.grpEven.Size = New System.Drawing.Size(366, 524)
        Me.grpEven.TabIndex = 26
        Me.grpEven.TextIdent = "ColorEven"
        Me.grpEven.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpEven.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpEven.TitleText = "前処理設定"
        Me.grpEven.TransparentBackground = True
        ' All four preprocessing groups set up here (grpEven, grpBinary, grpMultiImg and
        ' grpNormal) start hidden. Only the list group is visible by default.
        Me.grpEven.Visible = False
        '
        'Even_picColor2
        '
        Me.Even_picColor2.BackColor = System.Drawing.Color.Black
        Me.Even_picColor2.BorderColor = System.Drawing.Color.Empty
        Me.Even_picColor2.ImageDrawMode = FZ_CustomControl.DrawMode.DrawMode_ImageAdjust
        ' The swatches sit at x 28 to the left of each colour selector (x 101), with their tops
        ' near those selectors: y 45 against 16, and y 226 against 192.
        Me.Even_picColor2.Location = New System.Drawing.Point(28, 226)
        Me.Even_picColor2.Name = "Even_picColor2"
        Me.Even_picColor2.PanelImage = Nothing
        Me.Even_picColor2.Size = New System.Drawing.Size(50, 50)
        Me.Even_picColor2.TabIndex = 0
        Me.Even_picColor2.TransparentBackground = False
        '
        'Even_picColor1
        '
        Me.Even_picColor1.BackColor = System.Drawing.Color.Black
        Me.Even_picColor1.BorderColor = System.Drawing.Color.Empty
        Me.Even_picColor1.ImageDrawMode = FZ_CustomControl.DrawMode.DrawMode_ImageAdjust
        Me.Even_picColor1.Location = New System.Drawing.Point(28, 45)
        Me.Even_picColor1.Name = "Even_picColor1"
        Me.Even_picColor1.PanelImage = Nothing
        Me.Even_picColor1.Size = New System.Drawing.Size(50, 50)
        Me.Even_picColor1.TabIndex = 1
        Me.Even_picColor1.TransparentBackground = False
        '
        'Even_picDir2
        '
        Me.Even_picDir2.BackColor = System.Drawing.Color.Black
        Me.Even_picDir2.BorderColor = System.Drawing.Color.Empty
        Me.Even_picDir2.ImageDrawMode = FZ_CustomControl.DrawMode.DrawMode_ImageAdjust
        ' The direction row at y about 366 to 399 runs left to right: label (x 28 to 111), picDir1
        ' (117 to 147), Even_cmbMode (187 to 245) and picDir2 (287 to 317).
        Me.Even_picDir2.Location = New System.Drawing.Point(287, 366)
        Me.Even_picDir2.Name = "Even_picDir2"
        Me.Even_picDir2.PanelImage = Nothing
        Me.Even_picDir2.Size = New System.Drawing.Size(30, 30)
        Me.Even_picDir2.TabIndex = 2
        Me.Even_picDir2.TransparentBackground = False
        '
        'Even_picDir1
        '
        Me.Even_picDir1.BackColor = System.Drawing.Color.Black
        Me.Even_picDir1.BorderColor = System.Drawing.Color.Empty
        Me.Even_picDir1.ImageDrawMode = FZ_CustomControl.DrawMode.DrawMode_ImageAdjust
        Me.Even_picDir1.Location = New System.Drawing.Point(117, 366)
        Me.Even_picDir1.Name = "Even_picDir1"
        Me.Even_picDir1.PanelImage = Nothing
        Me.Even_picDir1.Size = New System.Drawing.Size(30, 30)
        Me.Even_picDir1.TabIndex = 3
        Me.Even_picDir1.TransparentBackground = False
        '
        'Even_lvlEvenMode
        '
        Me.Even_lvlEvenMode.DataIdent = ""
        Me.Even_lvlEvenMode.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.Even_lvlEvenMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Even_lvlEvenMode.Location = New System.Drawing.Point(28, 370)
        Me.Even_lvlEvenMode.Name = "Even_lvlEvenMode"
        Me.Even_lvlEvenMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Even_lvlEvenMode.RefreshWindow = Nothing
        Me.Even_lvlEvenMode.Size = New System.Drawing.Size(83, 18)
        Me.Even_lvlEvenMode.StopChangeEvent = True
        Me.Even_lvlEvenMode.TabIndex = 32
        ' The Japanese text means "conversion direction". TextIdent Direction: is kept as its
        ' caption key.
        Me.Even_lvlEvenMode.Text = "変換方向 :"
        Me.Even_lvlEvenMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Even_lvlEvenMode.TextIdent = "Direction:"
        Me.Even_lvlEvenMode.TransparentBackground = True
        Me.Even_lvlEvenMode.UnitNo = -1
        '
        'Even_cmbMode
        '
        Me.Even_cmbMode.DataIdent = "mode"
        Me.Even_cmbMode.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.Even_cmbMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Even_cmbMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' The three entries are added in a fixed order and the combo's DataType is integer, so
        ' anything that maps a position in this list to a direction depends on this order.
        Me.Even_cmbMode.Items.AddRange(New Object() {"##DirCenter", "##DirRight", "##DirLeft"})
        Me.Even_cmbMode.Location = New System.Drawing.Point(187, 370)
        Me.Even_cmbMode.Name = "Even_cmbMode"
        Me.Even_cmbMode.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        ' At 58 pixels wide the combo is narrow, fitting between picDir1 and picDir2.
        Me.Even_cmbMode.Size = New System.Drawing.Size(58, 21)
        Me.Even_cmbMode.TabIndex = 31
        Me.Even_cmbMode.UnitNo = -1
        '
        'Even_lblColor2
        '
        Me.Even_lblColor2.DataIdent = ""
        Me.Even_lblColor2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.Even_lblColor2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Even_lblColor2.Location = New System.Drawing.Point(28, 202)
        Me.Even_lblColor2.Name = "Even_lblColor2"
        Me.Even_lblColor2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Even_lblColor2.RefreshWindow = Nothing
        Me.Even_lblColor2.Size = New System.Drawing.Size(67, 18)
        Me.Even_lblColor2.StopChangeEvent = True
        Me.Even_lblColor2.TabIndex = 30
        Me.Even_lblColor2.Text = "色２ :"
        Me.Even_lblColor2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Even_lblColor2.TextIdent = "Color2:"
        Me.Even_lblColor2.TransparentBackground = True
        Me.Even_lblColor2.UnitNo = -1
        '
        'Even_lblColor1
        '
        Me.Even_lblColor1.DataIdent = ""
        Me.Even_lblColor1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.Even_lblColor1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Even_lblColor1.Location = New System.Drawing.Point(28, 21)
        Me.Even_lblColor1.Name = "Even_lblColor1"
        Me.Even_lblColor1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Even_lblColor1.RefreshWindow = Nothing
        Me.Even_lblColor1.Size = New System.Drawing.Size(67, 18)
        Me.Even_lblColor1.StopChangeEvent = True
        Me.Even_lblColor1.TabIndex = 29
        Me.Even_lblColor1.Text = "色１ : "
        Me.Even_lblColor1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Even_lblColor1.TextIdent = "Color1:"
        Me.Even_lblColor1.TransparentBackground = True
        Me.Even_lblColor1.UnitNo = -1
        '
        'Even_csColor2
        '
        Me.Even_csColor2.B = 0
        ' ColorRangeSupport is off and the DataIdent_GR, GG and GB keys are empty, so this
        ' selector binds only the single colour R, G, B under colorR2, colorG2 and colorB2.
        Me.Even_csColor2.ColorRangeSupport = False
        Me.Even_csColor2.CompactMode = True
        Me.Even_csColor2.DataIdent = ""
        Me.Even_csColor2.DataIdent_B = "colorB2"
        Me.Even_csColor2.DataIdent_G = "colorG2"
        Me.Even_csColor2.DataIdent_GB = ""
        Me.Even_csColor2.DataIdent_GG = ""
        Me.Even_csColor2.DataIdent_GR = ""
        Me.Even_csColor2.DataIdent_R = "colorR2"
        Me.Even_csColor2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.Even_csColor2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Even_csColor2.G = 0
        Me.Even_csColor2.GB = 0
        Me.Even_csColor2.GG = 0
        Me.Even_csColor2.GR = 0
        ' Both colour selectors point ImageWindow at imgMain, the same control used as
        ' RefreshWindow.
        Me.Even_csColor2.ImageWindow = Me.imgMain
        ' The two selectors are 175 pixels tall and stacked at y 16 and y 192. The first ends at
        ' 191, leaving a 1-pixel gap.
        Me.Even_csColor2.Location = New System.Drawing.Point(101, 192)
        Me.Even_csColor2.Name = "Even_csColor2"
        Me.Even_csColor2.R = 0
        Me.Even_csColor2.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Me.Even_csColor2.Size = New System.Drawing.Size(225, 175)
        Me.Even_csColor2.StopChangeEvent = True
        Me.Even_csColor2.TabIndex = 28
        Me.Even_csColor2.TextIdent = ""
        Me.Even_csColor2.TransparentBackground = True
        Me.Even_csColor2.UnitNo = -1
        '
        'Even_csColor1
        '
        Me.Even_csColor1.B = 0
        Me.Even_csColor1.ColorRangeSupport = False
        Me.Even_csColor1.CompactMode = True
        Me.Even_csColor1.DataIdent = ""
        ' Keys ending in 1 belong to this first selector and keys ending in 2 to Even_csColor2.
        ' Swapping the suffixes would swap which stored colour each picker edits.
        Me.Even_csColor1.DataIdent_B = "colorB1"
        Me.Even_csColor1.DataIdent_G = "colorG1"
        Me.Even_csColor1.DataIdent_GB = ""
        Me.Even_csColor1.DataIdent_GG = ""
        Me.Even_csColor1.DataIdent_GR = ""
        Me.Even_csColor1.DataIdent_R = "colorR1"
        Me.Even_csColor1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.Even_csColor1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Even_csColor1.G = 0
        Me.Even_csColor1.GB = 0
        Me.Even_csColor1.GG = 0
        Me.Even_csColor1.GR = 0
        Me.Even_csColor1.ImageWindow = Me.imgMain
        Me.Even_csColor1.Location = New System.Drawing.Point(101, 16)
        Me.Even_csColor1.Name = "Even_csColor1"
        Me.Even_csColor1.R = 0
        Me.Even_csColor1.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Me.Even_csColor1.Size = New System.Drawing.Size(225, 175)
        Me.Even_csColor1.StopChangeEvent = True
        Me.Even_csColor1.TabIndex = 27
        Me.Even_csColor1.TextIdent = ""
        Me.Even_csColor1.TransparentBackground = True
        Me.Even_csColor1.UnitNo = -1
        '
        'Even_ssLevel
        '
        Me.Even_ssLevel.DataIdent = "evenLevel"
        Me.Even_ssLevel.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.Even_ssLevel.DecimalDigits = 0
        Me.Even_ssLevel.Interval = 10
        Me.Even_ssLevel.LargeChange = 10.0R
        Me.Even_ssLevel.Location = New System.Drawing.Point(28, 399)
        ' The value range is 0 to 255, and Measurement is set separately to 100.0.
        Me.Even_ssLevel.MaxValue = 255.0R
        Me.Even_ssLevel.Measurement = 100.0R
        Me.Even_ssLevel.MinValue = 0.0R
        Me.Even_ssLevel.Name = "Even_ssLevel"
        Me.Even_ssLevel.PushMargin = 500
        Me.Even_ssLevel.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Me.Even_ssLevel.Size = New System.Drawing.Size(298, 70)
        ' This slider uses the vertical style, unlike the normal style of the Halation limit
        ' sliders.
        Me.Even_ssLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_VERTICAL
        Me.Even_ssLevel.SmallChange = 1.0R
        Me.Even_ssLevel.StopChangeEvent = True
        Me.Even_ssLevel.TabIndex = 26
        ' TabStop False keeps the slider out of keyboard tab order even though TabIndex 26 is set.
        Me.Even_ssLevel.TabStop = False
        Me.Even_ssLevel.TextIdent = "EvenLevel"
        ' Ticks every 10 units over 0 to 255 give 26 marks, from 0 to 250.
        Me.Even_ssLevel.TickFrequency = 10.0R
        Me.Even_ssLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        ' The Japanese title means "colour unevenness cut level", and TextIdent EvenLevel is kept
        ' as its key.
        Me.Even_ssLevel.Title = "色ムラカットレベル :"
        Me.Even_ssLevel.TrackBarOnly = False
        Me.Even_ssLevel.TransparentBackground = True
        Me.Even_ssLevel.UnitNo = -1
        '
        'grpBinary
        '
        Me.grpBinary.Controls.Add(Me.Binary_binLevel)
        Me.grpBinary.Controls.Add(Me.Binary_cbInvert)
        Me.grpBinary.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBinary.FrameWidth = 2
        ' grpBinary and grpMultiImg share the location (341, 92). Both start hidden, and if both
        ' were shown at once they would overlap.
        Me.grpBinary.Location = New System.Drawing.Point(341, 92)
        Me.grpBinary.Name = "grpBinary"
        Me.grpBinary.Size = New System.Drawing.Size(366, 540)
        Me.grpBinary.TabIndex = 27
        Me.grpBinary.TextIdent = "FilteringSet"
        Me.grpBinary.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpBinary.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpBinary.TitleText = "前処理設定"
        Me.grpBinary.TransparentBackground = True
        Me.grpBinary.Visible = False
        '
        'Binary_binLevel
        '
        Me.Binary_binLevel.DataIdent = ""
        ' The binary level keeps its low and upper bounds under lowerBinary and upperBinary. Its
        ' own DataIdent stays empty.
        Me.Binary_binLevel.DataIdentLow = "lowerBinary"
        Me.Binary_binLevel.DataIdentUpp = "upperBinary"
        Me.Binary_binLevel.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.Binary_binLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Binary_binLevel.Location = New System.Drawing.Point(102, 25)
        Me.Binary_binLevel.LowValue = 0.0R
        ' MaxLevel 255 with LowValue 0 and UppValue 255 starts the band at the full 0 to 255
        ' range.
        Me.Binary_binLevel.MaxLevel = 255
        Me.Binary_binLevel.Name = "Binary_binLevel"
        Me.Binary_binLevel.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Me.Binary_binLevel.Size = New System.Drawing.Size(235, 227)
        Me.Binary_binLevel.StopChangeEvent = True
        Me.Binary_binLevel.TabIndex = 24
        Me.Binary_binLevel.TextIdent = ""
        Me.Binary_binLevel.TransparentBackground = True
        Me.Binary_binLevel.UnitNo = -1
        Me.Binary_binLevel.UppValue = 255.0R
        '
        'Binary_cbInvert
        '
        Me.Binary_cbInvert.DataIdent = "areaInv"
        Me.Binary_cbInvert.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.Binary_cbInvert.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Binary_cbInvert.Location = New System.Drawing.Point(16, 279)
        Me.Binary_cbInvert.Name = "Binary_cbInvert"
        Me.Binary_cbInvert.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Me.Binary_cbInvert.Size = New System.Drawing.Size(165, 22)
        Me.Binary_cbInvert.TabIndex = 25
        Me.Binary_cbInvert.Text = "2値反転 "
        Me.Binary_cbInvert.TextIdent = "binInvert"
        Me.Binary_cbInvert.UnitNo = -1
        ' Unchecked writes 0 and checked writes 1 under areaInv.
        Me.Binary_cbInvert.ValueOff = 0
        Me.Binary_cbInvert.ValueOn = 1
        '
        'grpMultiImg
        '
        Me.grpMultiImg.Controls.Add(Me.MultiImg_cbMode)
        Me.grpMultiImg.Controls.Add(Me.MultiImg_cbKind)
        Me.grpMultiImg.Controls.Add(Me.MultiImg_lblMode)
        Me.grpMultiImg.Controls.Add(Me.MultiImg_lblKind)
        Me.grpMultiImg.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMultiImg.FrameWidth = 2
        Me.grpMultiImg.Location = New System.Drawing.Point(341, 92)
        Me.grpMultiImg.Name = "grpMultiImg"
        Me.grpMultiImg.Size = New System.Drawing.Size(366, 419)
        Me.grpMultiImg.TabIndex = 28
        Me.grpMultiImg.TextIdent = "MultiImg"
        Me.grpMultiImg.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpMultiImg.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMultiImg.TitleText = "前処理設定"
        Me.grpMultiImg.TransparentBackground = True
        Me.grpMultiImg.Visible = False
        '
        'MultiImg_cbMode
        '
        Me.MultiImg_cbMode.DataIdent = ""
        Me.MultiImg_cbMode.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.MultiImg_cbMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MultiImg_cbMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Each combo sits at the same height as its label: cbMode at y 55 with lblMode, and cbKind
        ' at y 21 next to lblKind at y 25.
        Me.MultiImg_cbMode.Location = New System.Drawing.Point(172, 55)
        Me.MultiImg_cbMode.Name = "MultiImg_cbMode"
        Me.MultiImg_cbMode.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Me.MultiImg_cbMode.Size = New System.Drawing.Size(180, 21)
        Me.MultiImg_cbMode.TabIndex = 23
        Me.MultiImg_cbMode.UnitNo = -1
        '
        'MultiImg_cbKind
        '
        Me.MultiImg_cbKind.DataIdent = ""
        Me.MultiImg_cbKind.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.MultiImg_cbKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.MultiImg_cbKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MultiImg_cbKind.Location = New System.Drawing.Point(172, 21)
        Me.MultiImg_cbKind.Name = "MultiImg_cbKind"
        Me.MultiImg_cbKind.RefreshWindow = Me.imgMain    '追加Ver2.0. Ver2.5.3②
        Me.MultiImg_cbKind.Size = New System.Drawing.Size(180, 21)
        Me.MultiImg_cbKind.TabIndex = 22
        Me.MultiImg_cbKind.UnitNo = -1
        '
        'MultiImg_lblMode
        '
        Me.MultiImg_lblMode.DataIdent = ""
        Me.MultiImg_lblMode.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.MultiImg_lblMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MultiImg_lblMode.Location = New System.Drawing.Point(9, 55)
        Me.MultiImg_lblMode.Name = "MultiImg_lblMode"
        Me.MultiImg_lblMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MultiImg_lblMode.RefreshWindow = Nothing
        Me.MultiImg_lblMode.Size = New System.Drawing.Size(160, 16)
        Me.MultiImg_lblMode.StopChangeEvent = True
        Me.MultiImg_lblMode.TabIndex = 6
        ' The Japanese text means "mask size", matching TextIdent MaskSize.
        Me.MultiImg_lblMode.Text = "マスクサイズ："
        Me.MultiImg_lblMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MultiImg_lblMode.TextIdent = "MaskSize"
        Me.MultiImg_lblMode.TransparentBackground = True
        Me.MultiImg_lblMode.UnitNo = -1
        '
        'MultiImg_lblKind
        '
        Me.MultiImg_lblKind.DataIdent = ""
        Me.MultiImg_lblKind.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.MultiImg_lblKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.MultiImg_lblKind.Location = New System.Drawing.Point(9, 25)
        Me.MultiImg_lblKind.Name = "MultiImg_lblKind"
        Me.MultiImg_lblKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MultiImg_lblKind.RefreshWindow = Nothing
        Me.MultiImg_lblKind.Size = New System.Drawing.Size(150, 16)
        Me.MultiImg_lblKind.StopChangeEvent = True
        Me.MultiImg_lblKind.TabIndex = 5
        ' The Japanese text means "count", while TextIdent is calcKind. The two do not share a
        ' word, so look up captions by the TextIdent as written.
        Me.MultiImg_lblKind.Text = "回数："
        Me.MultiImg_lblKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MultiImg_lblKind.TextIdent = "calcKind"
        Me.MultiImg_lblKind.TransparentBackground = True
        Me.MultiImg_lblKind.UnitNo = -1
        '
        'grpNormal
        '
        Me.grpNormal.Controls.Add(Me.normal_valFilterCount)
        Me.grpNormal.Controls.Add(Me.normal_rdoMask55)
        Me.grpNormal.Controls.Add(Me.btnPanelOK)
        Me.grpNormal.Controls.Add(Me.normal_rdoMask33)
        Me.grpNormal.Controls.Add(Me.lblMaskSize)
        Me.grpNormal.Controls.Add(Me.lblTimes)
        Me.grpNormal.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNormal.FrameWidth = 2
        ' grpNormal sits at (400, 87) and starts hidden, like the other preprocessing groups.
        Me.grpNormal.Location = New System.Drawing.Point(400, 87)
        Me.grpNormal.Name = "grpNormal"
        Me.grpNormal.Size = New System.Drawing.Size(366, 524)
        Me.grpNormal.TabIndex = 29
        Me.grpNormal.TextIdent = "FilteringSet"
        Me.grpNormal.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpNormal.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNormal.TitleText = "前処理設定"
        Me.grpNormal.TransparentBackground = True
        Me.grpNormal.Visible = False
        '
        'normal_valFilterCount
        '
        Me.normal_valFilterCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAYSTYLE_NORMAL
        ' The filter count is stored under FilterCount as an integer with no decimal places.
        Me.normal_valFilterCount.DataIdent = "FilterCount"
        Me.normal_valFilterCount.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.normal_valFilterCount.DecimalDigits = 0
        Me.normal_valFilterCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        ' Interval 1 and MaxValue 9 cap the count at 9.
        Me.normal_valFilterCount.Interval = 1
        Me.normal_valFilterCount.Location = New System.Drawing.Point(186, 20)
        Me.normal_valFilterCount.MaxValue = 9.0R
    End Sub
End Class
