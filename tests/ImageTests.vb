Imports FZ_CustomControl
Imports FilterAdvancedUI.Tests.HostSession

''' <summary>The image view, its zoom, the region figure and the colour controls.</summary>
Public Class ImageTests

    ''' <summary>Presses the left button at from, drags to and releases there, on the view.</summary>
    Private Shared Sub Drag(ByVal view As Control, ByVal from As Point, ByVal [to] As Point)
        ' The down event carries a click count of 1 and the move a count of 0, so the view sees
        ' one press, one drag with the left button held, and one release at the end point.
        Raise(view, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, from.X, from.Y, 0))
        Raise(view, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, [to].X, [to].Y, 0))
        Raise(view, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, [to].X, [to].Y, 0))
    End Sub

    ''' <summary>
    ''' The sample scene is used unchanged, and the region figures live on the second tab of
    ''' tcNormal, which is why SelectedIndex is set to 1 first.
    ''' </summary>
    <Fact>
    Public Sub RegionTabRegistersOneAreaFigureAndDeletesIt()
        Dim registered As String = Nothing
        Dim canRegisterMore As Boolean = True
        Call New HostSession().Run(
            Sub(form)
                Find(Of TabControl)(form, "tcNormal").SelectedIndex = 1
                Dim figures As FigureSetControl = Find(Of FigureSetControl)(form, "figSetControll")
                Dim view As SetupImageWindow = Find(Of SetupImageWindow)(form, "imgMain")
                Click(figures, "btnRegister")
                ' A drag from (100,100) to (200,150) is stored as x,y,width,height, so the
                ' expected text is 100,100 then 200-100=100 and 150-100=50.
                Drag(view, New Point(100, 100), New Point(200, 150))
                ' A second register and drag is tried on purpose: the assertions expect it to
                ' change nothing and the register button to be disabled once one area figure
                ' exists.
                Click(figures, "btnRegister")
                Drag(view, New Point(10, 10), New Point(20, 20))
                registered = Data("areaFigure")
                canRegisterMore = Find(Of Button)(figures, "btnRegister").Enabled
                ' Selecting the only list entry before Delete is what makes the delete act on that
                ' figure; afterwards areaFigure is expected to be empty.
                Find(Of ListBox)(figures, "lstFigure").SelectedIndex = 0
                Click(figures, "btnDelete")
            End Sub)
        Assert.Equal("100,100,100,50", registered)
        Assert.False(canRegisterMore)
        Assert.Equal("", Data("areaFigure"))
    End Sub

    ''' <summary>
    ''' Filters(23) gives one switched-on filter of kind 23, and imageFormat00=3 makes the scene's
    ''' image format 3 for that filter.
    ''' </summary>
    <Fact>
    Public Sub ColorExtStoresRangesPerRegionOutlinesThemAndClearResetsTheRange()
        Dim lockedToRegion0 As Boolean
        Dim outline As Color
        Dim frame As Object() = Nothing
        Call New HostSession(Filters(23) & "imageFormat00=3" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                Dim region As ComboBoxEx = Find(Of ComboBoxEx)(form, "Extract_cbRegion")
                ' This is read before Multi is checked, so it records whether the region combo is
                ' locked while only one region is in use.
                lockedToRegion0 = Not region.Enabled
                Find(Of CheckBoxEx)(form, "Extract_cbMulti").Checked = True
                ' Region index 2 makes the keys written by the colour controls end in 2, as the
                ' assertions on the 00_ColorExt_ keys show.
                region.SelectedIndex = 2
                Dim colour As ColorExtractControl = Find(Of ColorExtractControl)(form, "Extract_ceColor")
                colour.H_Low = 30
                colour.H_Upp = 90
                colour.S_Low = 100
                colour.S_Upp = 200
                Find(Of CheckBoxEx)(form, "Extract_cbEnable").Checked = True
                Find(Of CheckBoxEx)(form, "Extract_cbOrNot").Checked = True
                Dim pad As Control = Find(Of Control)(colour, "pad")
                Using picture As New Bitmap(pad.Width, pad.Height)
                    pad.DrawToBitmap(picture, New Rectangle(Point.Empty, pad.Size))
                    ' The x column maps hue 0..359 linearly onto the pad's pixel columns; for a
                    ' 360-pixel-wide pad, hue 30 falls on column 30*359/359 = 30, where the
                    ' outline of the range starting at H_Low is expected to be red.
                    outline = picture.GetPixel(CInt(30 * (pad.Width - 1) / 359), pad.Height \ 2)
                End Using
                ' Clear is expected to reset only the range of region 2 to the full 0..359 and
                ' 0..255 limits, while settingNo stays 2 and flag2 stays 1.
                Click(form, "Extract_btnClear")
                Dim picColor As GroupPanel = Find(Of GroupPanel)(form, "Extract_picColor")
                ' The frame is captured as a width and a comparison with the pad's average colour,
                ' so the test checks it without depending on the exact colour value.
                frame = {picColor.FrameWidth, picColor.FrameColor = colour.GetAverageColor()}
            End Sub)
        Assert.True(lockedToRegion0)
        Assert.Equal(Color.Red.ToArgb(), outline.ToArgb())
        Assert.Equal(New Object() {20, True}, frame)
        Assert.Equal(2, Number("settingNo"))
        Assert.Equal(1, Number("00_ColorExt_flag2"))
        Assert.Equal({0.0, 359, 0, 255, 0, 255}, {"lowH", "uppH", "lowS", "uppS", "lowV", "uppV"}.Select(Function(k) Number("00_ColorExt_" & k & "2")))
    End Sub

    <Fact>
    Public Sub AutomaticExtractionFitsTheRangeToThePointsPickedOnThePad()
        ' Multi is not checked here, so the automatic range is expected under keys ending in 0.
        Call New HostSession(Filters(23) & "imageFormat00=3" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                Find(Of CheckBoxEx)(form, "Extract_cbAuto").Checked = True
                Dim pad As Control = Find(Of Control)(Find(Of ColorExtractControl)(form, "Extract_ceColor"), "pad")
                ' With Auto checked, each press on the pad counts as a picked point; the two
                ' points give the expected range of H 90..180 and S 127..191.
                Raise(pad, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
                Raise(pad, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 120, 80, 0))
            End Sub)
        Assert.Equal({90.0, 180, 127, 191}, {"lowH", "uppH", "lowS", "uppS"}.Select(Function(k) Number("00_ColorExt_" & k & "0")))
    End Sub

    <Fact>
    Public Sub LabelingExtractsColoursUnderItsOwnKeysAndBinaryForMonochrome()
        Dim colourPanel, binaryPanel As Boolean
        ' Kind 16 is the labeling filter, and its colour limits are expected under 00_Labeling_
        ' keys rather than 00_ColorExt_ keys.
        Call New HostSession(Filters(16) & "imageFormat00=3" & vbLf).Run(
            Sub(form)
                Edit(form, 0)
                Find(Of ColorExtractControl)(form, "Extract_ceColor").V_Low = 40
                Click(form, "Extract_btnCond")
                Click(form, "Labeling_btnExt")
                colourPanel = Find(Of GroupPanel)(form, "grpExtract").Visible
                ' Writing the format straight into the unit data stands in for a monochrome image;
                ' the condition and extract buttons are pressed again so the panels are laid out
                ' afresh for it.
                Data("imageFormat00") = "1"
                Click(form, "Extract_btnCond")
                Click(form, "Labeling_btnExt")
                binaryPanel = Find(Of GroupPanel)(form, "grpBinary").Visible AndAlso Not Find(Of GroupPanel)(form, "grpExtract").Visible
            End Sub)
        Assert.Equal(40, Number("00_Labeling_lowV0"))
        Assert.True(colourPanel)
        Assert.True(binaryPanel)
    End Sub

    <Fact>
    Public Sub ColorEvenShowsItsColoursAndExtractingTakesTheHostsResults()
        Dim before, after As Color
        Dim figure As Integer() = Nothing
        ' colorR1/G1/B1 hold the colour shown before extraction, and the color1_temp0..2 values
        ' play the part of the host's extraction results.
        Dim colours As String = "00_Even_colorR1=10" & vbLf & "00_Even_colorG1=20" & vbLf & "00_Even_colorB1=30" & vbLf &
                                "00_Even_color1_temp0=100" & vbLf & "00_Even_color1_temp1=110" & vbLf & "00_Even_color1_temp2=120" & vbLf
        Call New HostSession(Filters(24) & "imageFormat00=3" & vbLf & colours).Run(
            Sub(form)
                Edit(form, 0)
                before = Find(Of ImagePanel)(form, "Even_picColor1").BackColor
                Find(Of ComboBoxEx)(form, "Even_cmbMode").SelectedIndex = 2
                Find(Of SliderSet)(form, "Even_ssLevel").Measurement = 5
                Click(Find(Of ColorSetControl)(form, "Even_csColor1"), "btnExtract")
                ' The extraction rectangle from (50,60) to (70,90) is stored as figure 1 with
                ' width 70-50=20 and height 90-60=30.
                Drag(Find(Of SetupImageWindow)(form, "imgMain"), New Point(50, 60), New Point(70, 90))
                after = Find(Of ImagePanel)(form, "Even_picColor1").BackColor
                figure = SensorHost.Scene.Current.Figures(1)
            End Sub)
        Assert.Equal(Color.FromArgb(10, 20, 30), before)
        Assert.Equal(Color.FromArgb(100, 110, 120), after)
        Assert.Equal({50, 60, 20, 30}, figure)
        ' After extraction the temp values 100, 110 and 120 are expected to replace colorR1/G1/B1,
        ' alongside mode 2 and level 5.
        Assert.Equal({2.0, 5, 100, 110, 120}, {"mode", "evenLevel", "colorR1", "colorG1", "colorB1"}.Select(Function(k) Number("00_Even_" & k)))
    End Sub

    <Fact>
    Public Sub DefectPointFollowsThePressedMouseInImageCoordinates()
        Dim afterRelease As Double()= Nothing
        Call New HostSession(Filters(25)).Run(
            Sub(form)
                Edit(form, 0)
                Dim view As SetupImageWindow = Find(Of SetupImageWindow)(form, "imgMain")
                ' With magnification 2 and origin (10,20), a view point maps to ((x-10)/2,
                ' (y-20)/2), so the release at (130,240) gives (60,110).
                view.magnification = 2
                view.origin = New Point(10, 20)
                Drag(view, New Point(110, 220), New Point(130, 240))
                ' This move has no button pressed, so the defect point must stay at the release
                ' position instead of following to (300,300).
                Raise(view, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 300, 300, 0))
                afterRelease = {Number("00_Defect_mouseX"), Number("00_Defect_mouseY")}
            End Sub)
        Assert.Equal({60.0, 110.0}, afterRelease)
    End Sub

    <Fact>
    Public Sub DisplayButtonTogglesThroughAndFreezeAndTheStripZooms()
        Dim states As New List(Of String)
        Dim zoomed As Double()= Nothing
        Call New HostSession().Run(
            Sub(form)
                Dim view As SetupImageWindow = Find(Of SetupImageWindow)(form, "imgMain")
                ' Each click of the display button flips between the live Through view and Freeze;
                ' the label text and throughDisp are recorded after each click.
                Click(form, "btnDispChange")
                states.Add(Find(Of Label)(form, "lblthrFreese").Text & "|" & view.throughDisp)
                Click(form, "btnDispChange")
                states.Add(Find(Of Label)(form, "lblthrFreese").Text & "|" & view.throughDisp)
                Dim strip As SetupImageWindowToolStrip = Find(Of SetupImageWindowToolStrip)(form, "imgMainToolStrip")
                Dim fitted As Double = view.GetMagnification()
                ' The zoom is measured against the fitted magnification, so the assertion expects
                ' a 1.1 ratio regardless of the window's size.
                strip.Items("ZoomIn").PerformClick()
                Dim zoomedIn As Double = view.GetMagnification()
                ' After Fit the magnification field is expected to be -1, while GetMagnification
                ' returned the effective value used for the ratio.
                strip.Items("Fit").PerformClick()
                zoomed = {zoomedIn / fitted, view.magnification}
            End Sub)
        Assert.Equal({"Through|True", "Freeze|False"}, states)
        Assert.Equal(1.1, zoomed(0), 6)
        Assert.Equal(-1.0, zoomed(1))
    End Sub

End Class
