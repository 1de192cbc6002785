Imports SELRETIX.ArcGauge
Imports Tester = SELRETIX.ArcGaugeTest.Form1

' The gauge tester, started from its default settings as a new user starts it.
Public Class TesterTests
    Implements IDisposable

    ''' <summary>
    ''' The tester's settings object is fetched by reflection and held as Object, so Reset, Reload
    ''' and the setting properties used below are all late-bound calls.
    ''' </summary>
    Private ReadOnly Settings As Object = GetType(Tester).Assembly.GetType("SELRETIX.ArcGaugeTest.My.MySettings").GetProperty("Default").GetValue(Nothing)
    ''' <summary>
    ''' These are not ReadOnly because Start replaces the window and the gauge whenever a test
    ''' restarts the tester.
    ''' </summary>
    Private Window As Tester
    Private Gauge As ArcGauge

    Public Sub New()
        ' Settings are reset before the first window starts, so each test begins from defaults
        ' rather than from what an earlier test saved when its window closed.
        Settings.Reset()
        Start()
    End Sub

    Private Sub Start()
        Window = New Tester()
        Window.Show()
        Gauge = Find(Of ArcGauge)(Window, "ArcGauge1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the window from the latest Start is disposed here; tests that restart close or
        ' dispose the earlier window themselves.
        Window.Dispose()
    End Sub

    Private Function Control(Of T As Control)(name As String) As T
        Return Find(Of T)(Window, name)
    End Function

    <Fact>
    Public Sub StartFillsTheGaugeAndControlsFromTheSettings()
        ' The constructor's window has already read the settings, so it is discarded, and a new
        ' one is started after RANGE and PNTRTYPE change; the remaining expectations hold with the
        ' other settings at their reset values.
        Window.Dispose()
        Settings.RANGE = 300
        Settings.PNTRTYPE = Drawing2D.LineCap.Triangle
        Start()
        Assert.Equal(300.0F, Gauge.Range)
        Assert.Equal(300, Control(Of TrackBar)("TrackBarRange").Value)
        Assert.Equal("300", Control(Of TextBox)("txtRange").Text)
        Assert.Equal(4D, Control(Of NumericUpDown)("nudPointerWidth").Value)
        Assert.Equal(14.25F, Gauge.TickTextFont.Size)
        ' The pointer list is expected to hold 18 entries, indices 0 to 17, which the pointer
        ' style theory below relies on.
        Assert.Equal(18, Control(Of ListBox)("lstPointerEndCap").Items.Count)
        Assert.Equal("Triangle", Control(Of ListBox)("lstPointerEndCap").SelectedItem)
        Assert.Equal({"Larger", "Smaller", "Height", "Width"}, Control(Of ListBox)("lstSizeMode").Items.Cast(Of String))
        Assert.Equal("Larger", Control(Of ListBox)("lstSizeMode").SelectedItem)
        Assert.Equal("Circle", Control(Of ListBox)("lstClipMode").SelectedItem)
    End Sub

    <Fact>
    Public Sub ValueSliderMovesThePointerAndSweepModeWalksIt()
        ' Slide sets the value and then raises Scroll, as a drag does, so the form's scroll
        ' handling runs.
        Slide(Control(Of TrackBar)("trackBarValue"), 30)
        Assert.Equal(30.0F, Gauge.Value)
        Assert.Equal("30", Control(Of TextBox)("TxtValue").Text)
        Control(Of CheckBox)("ChkSweepMode").Checked = True
        Slide(Control(Of TrackBar)("trackBarValue"), 40)
        ' With sweep mode on, the gauge still reads 30 straight after the slide, and it reaches 40
        ' only while WaitFor pumps messages, for up to five seconds.
        Assert.Equal(30.0F, Gauge.Value)
        Assert.True(WaitFor(Function() Gauge.Value = 40))
    End Sub

    <Theory>
    <InlineData("TrackBarRange", 200, "Range", "200")>
    <InlineData("TrackBarRangeOffset", 50, "RangeOffset", "50")>
    <InlineData("TrackBarSweep", 300, "Sweep", "300")>
    <InlineData("TrackBarSweepOffset", 20, "SweepOffset", "20")>
    <InlineData("TrackBarRedZone", 70, "RedZone", "70")>
    <InlineData("nudPointerStart", 30, "PointerStart", "30")>
    <InlineData("nudPointerEnd", 60, "PointerEnd", "60")>
    <InlineData("nudPointerWidth", 6, "PointerWidth", "6")>
    <InlineData("nudcenterSize", 30, "CenterSize", "30")>
    <InlineData("nudSubTicks", 3, "SubTicks", "3")>
    <InlineData("nudSubTickSize", 40, "SubTickSize", "40")>
    <InlineData("nudTickAngle", 20, "TickMarks", "20")>
    <InlineData("nudTickStart", 90, "TickStart", "90")>
    <InlineData("nudTickEnd", 70, "TickEnd", "70")>
    <InlineData("nudTextTop", 60, "TickTextTop", "60")>
    <InlineData("nudTickWidth", 3, "TickWidth", "3")>
    <InlineData("nudTickScale", 2, "TickScale", "100")>
    <InlineData("nudXoffs", 10, "GaugeOffset", "{Width=10, Height=0}")>
    <InlineData("nudYoffs", 5, "GaugeOffset", "{Width=0, Height=5}")>
    <InlineData("nudBorderWidth", 8, "BorderWidth", "8")>
    <InlineData("nudClipBorder", 20, "ClipBorder", "20")>
    Public Sub SlidersAndSpinnersSetTheGauge(name As String, value As Integer, prop As String, expected As String)
        ' Each row names a control, the value to give it, the gauge property to read and that
        ' property's expected ToString text; nudTickScale at 2 is expected to read as 100, and
        ' each offset spinner fills one side of GaugeOffset.
        Dim Setter As Control = Control(Of Control)(name)
        ' Sliders go through Slide so their Scroll handler runs, while a spinner raises its own
        ' ValueChanged when Value is set; any other control type fails the cast.
        If TypeOf Setter Is TrackBar Then Slide(DirectCast(Setter, TrackBar), value) Else DirectCast(Setter, NumericUpDown).Value = value
        ' CallByName reads the property by name, and ToString lets floats, integers and a Size
        ' share one string column.
        Assert.Equal(expected, CallByName(Gauge, prop, CallType.Get).ToString)
    End Sub

    <Theory>
    <InlineData("cmdForecolor", "ForeColor")>
    <InlineData("cmdBackColor", "BackColor")>
    <InlineData("cmdBorderColor", "BorderColor")>
    <InlineData("cmdRedzone", "RedZoneColor")>
    <InlineData("cmdPointer", "PointerColor")>
    <InlineData("cmdTicks", "TickColor")>
    Public Sub ColourButtonsSetTheGaugeThroughTheColourDialog(name As String, prop As String)
        Dim Picked As Color
        ' PerformClick blocks while the colour dialog is modal; the poll timer's tick answers it
        ' by clicking base colour 17 and then OK, and stores that colour in Picked.
        ClickAnswering(Control(Of Button)(name), Sub(d) Picked = PickColor(d, 17))
        ' Colours are compared through ToArgb because Color equality also compares whether a
        ' colour is named, and a picked colour and a stored one may differ there.
        Assert.Equal(Picked.ToArgb, CType(CallByName(Gauge, prop, CallType.Get), Color).ToArgb)
        Assert.Equal(Picked.ToArgb, Control(Of Button)(name).FlatAppearance.BorderColor.ToArgb)
    End Sub

    <Fact>
    Public Sub TransparentPointerHalvesTheAlpha()
        ' Checking the box is expected to set the pointer alpha to 128; a colour picked afterwards
        ' keeps that alpha, and unchecking restores the picked colour in full.
        Control(Of CheckBox)("chkTransparent").Checked = True
        Assert.Equal(128, Gauge.PointerColor.A)
        Dim Picked As Color
        ClickAnswering(Control(Of Button)("cmdPointer"), Sub(d) Picked = PickColor(d, 17))
        Assert.Equal(Color.FromArgb(128, Picked).ToArgb, Gauge.PointerColor.ToArgb)
        Control(Of CheckBox)("chkTransparent").Checked = False
        Assert.Equal(Picked.ToArgb, Gauge.PointerColor.ToArgb)
    End Sub

    <Fact>
    Public Sub FontButtonsSetTheFontsThroughTheFontDialog()
        ' Each size must match an item in the font dialog's first list box, or IndexOf gives -1
        ' and no size is selected before OK.
        ClickAnswering(Control(Of Button)("cmdFont"), Sub(d) PickFontSize(d, "20"))
        Assert.Equal(20.0F, Gauge.Font.Size)
        ClickAnswering(Control(Of Button)("cmdTickFont"), Sub(d) PickFontSize(d, "24"))
        Assert.Equal(24.0F, Gauge.TickTextFont.Size)
    End Sub

    <Theory>
    <InlineData(3, Drawing2D.LineCap.Triangle, ArcGauge.PointerStyleType.Line, False)>
    <InlineData(9, Drawing2D.LineCap.Custom, ArcGauge.PointerStyleType.Line, True)>
    <InlineData(10, Drawing2D.LineCap.Custom, ArcGauge.PointerStyleType.Line, True)>
    <InlineData(11, Drawing2D.LineCap.Custom, ArcGauge.PointerStyleType.Line, True)>
    <InlineData(12, Drawing2D.LineCap.Custom, ArcGauge.PointerStyleType.Line, True)>
    <InlineData(13, Drawing2D.LineCap.Flat, ArcGauge.PointerStyleType.Bitmap, False)>
    <InlineData(14, Drawing2D.LineCap.Flat, ArcGauge.PointerStyleType.Band, False)>
    <InlineData(15, Drawing2D.LineCap.Flat, ArcGauge.PointerStyleType.Flag, False)>
    <InlineData(16, Drawing2D.LineCap.Flat, ArcGauge.PointerStyleType.ShadedLinear, False)>
    <InlineData(17, Drawing2D.LineCap.Flat, ArcGauge.PointerStyleType.ShadedRadial, False)>
    Public Sub PointerStyleListSetsCapAndStyle(index As Integer, cap As Drawing2D.LineCap, style As ArcGauge.PointerStyleType, custom As Boolean)
        ' Index 3 gives a Triangle cap, 9 to 12 a Custom cap with a custom pointer built, and 13
        ' to 17 a Flat cap with a non-line style, so one list sets both caps and pointer styles.
        Control(Of ListBox)("lstPointerEndCap").SelectedIndex = index
        Assert.Equal(cap, Gauge.PointerEndCap)
        Assert.Equal(style, Gauge.PointerStyle)
        Assert.Equal(custom, Gauge.CustomPointer IsNot Nothing)
    End Sub

    <Fact>
    Public Sub SizeAndClipModeListsSetTheModes()
        ' The list items are strings, so selecting by text works and fires the selection change
        ' that sets the gauge mode.
        Control(Of ListBox)("lstSizeMode").SelectedItem = "Height"
        Assert.Equal(ArcGauge.GaugeSizeMode.Height, Gauge.SizeMode)
        Control(Of ListBox)("lstClipMode").SelectedItem = "Sector"
        Assert.Equal(ArcGauge.GaugeClipMode.Sector, Gauge.ClipMode)
    End Sub

    <Fact>
    Public Sub MovingRedZoneAndFixedPointerFollowTheValue()
        Control(Of CheckBox)("chkAutoRedZone").Checked = True
        Control(Of CheckBox)("chkAutoOffset").Checked = True
        ' With both options on, value 50 is expected to give a red zone of 50 and a sweep offset
        ' of 0, and value 0 a sweep offset of 130.
        Slide(Control(Of TrackBar)("trackBarValue"), 50)
        Assert.Equal(50.0F, Gauge.RedZone)
        Assert.Equal(0.0F, Gauge.SweepOffset)
        Slide(Control(Of TrackBar)("trackBarValue"), 0)
        Assert.Equal(130.0F, Gauge.SweepOffset)
    End Sub

    <Fact>
    Public Sub DynamicRangingStepsTheOffsetByWholeRanges()
        Control(Of CheckBox)("chkTickScale").Checked = True
        ' With tick scaling on, value 250 is expected to move RangeOffset to 200, and value 99 to
        ' bring it back to 0.
        Slide(Control(Of TrackBar)("trackBarValue"), 250)
        Assert.Equal(200.0F, Gauge.RangeOffset)
        Slide(Control(Of TrackBar)("trackBarValue"), 99)
        Assert.Equal(0.0F, Gauge.RangeOffset)
    End Sub

    <Fact>
    Public Sub ZoneWarningMarksTheHubAndColoursTheBox()
        Dim Box = Control(Of CheckBox)("chkRMarker")
        Box.Checked = True
        Assert.True(Gauge.RedZoneMarker)
        Slide(Control(Of TrackBar)("trackBarValue"), 70)
        ' At value 70 the box takes the red zone colour; at 10 it returns to the system control
        ' colour.
        Assert.Equal(Gauge.RedZoneColor, Box.BackColor)
        Slide(Control(Of TrackBar)("trackBarValue"), 10)
        Assert.Equal(SystemColors.Control, Box.BackColor)
    End Sub

    <Fact>
    Public Sub ShowInnerShowsTheInnerGaugeInHundreds()
        Control(Of CheckBox)("chkShowInner").Checked = True
        Assert.True(Find(Of ArcGauge)(Window, "ArcGauge2").Visible)
        ' Value 1250 is expected to read 12 on the inner gauge and 1,200 m on its label.
        Slide(Control(Of TrackBar)("trackBarValue"), 1250)
        Assert.Equal(12.0F, Find(Of ArcGauge)(Window, "ArcGauge2").Value)
        Assert.Equal("1,200 m", Control(Of Label)("lblGauge2").Text)
    End Sub

    <Fact>
    Public Sub ValueAsTextAndTheTextBoxSetTheGaugeText()
        Control(Of CheckBox)("chkTextValue").Checked = True
        Assert.True(Gauge.TextValue)
        Control(Of TextBox)("txtControlText").Text = "Speed"
        Assert.Equal("Speed", Gauge.Text)
    End Sub

    <Fact>
    Public Sub PropertyReadShowsTheLastChangedProperty()
        ' txtPropGet is expected to show the property changed last, whether that is a number or a
        ' list choice.
        Control(Of NumericUpDown)("nudTickWidth").Value = 5
        Assert.Equal("5", Control(Of TextBox)("txtPropGet").Text)
        Control(Of ListBox)("lstClipMode").SelectedItem = "Sector"
        Assert.Equal("Sector", Control(Of TextBox)("txtPropGet").Text)
    End Sub

    <Fact>
    Public Sub PointerImageLoadsABitmapAndRefusesOtherFiles()
        Dim Image As String = IO.Path.GetTempFileName() & ".bmp"
        Dim Pointer As New Bitmap(6, 9)
        Pointer.Save(Image, Imaging.ImageFormat.Bmp)
        ' PickFile types the path into the dialog's second combo box and presses Open.
        ClickAnswering(Control(Of Button)("cmdBitmap"), Sub(d) PickFile(d, Image))
        Assert.Equal(New Size(6, 9), Gauge.PointerBitmap.Size)
        Dim NotImage As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(NotImage, "not an image")
        ' The second answer presses OK on the message shown for a file that is not an image;
        ' ClickAnswering also asserts that both modal forms appeared, and the 6 by 9 pointer must
        ' survive.
        ClickAnswering(Control(Of Button)("cmdBitmap"), Sub(d) PickFile(d, NotImage), Sub(m) Press(m, "OK"))
        Assert.Equal(New Size(6, 9), Gauge.PointerBitmap.Size)
    End Sub

    <Fact>
    Public Sub BackImageSetsTheBackgroundAndCancelClearsIt()
        Dim Image As String = IO.Path.GetTempFileName() & ".bmp"
        Call New Bitmap(5, 5).Save(Image, Imaging.ImageFormat.Bmp)
        ClickAnswering(Control(Of Button)("Button1"), Sub(d) PickFile(d, Image))
        Assert.Equal(New Size(5, 5), Gauge.BackgroundImage.Size)
        ' Cancelling the file dialog is expected to clear the background image rather than keep
        ' the earlier one.
        ClickAnswering(Control(Of Button)("Button1"), Sub(d) Press(d, "Cancel"))
        Assert.Null(Gauge.BackgroundImage)
    End Sub

    <Fact>
    Public Sub ClosingSavesWhatWasSetForTheNextStart()
        Control(Of NumericUpDown)("nudTickWidth").Value = 5
        Slide(Control(Of TrackBar)("TrackBarRange"), 400)
        Control(Of CheckBox)("chkShowInner").Checked = True
        Control(Of ListBox)("lstSizeMode").SelectedItem = "Height"
        Control(Of ListBox)("lstClipMode").SelectedItem = "Sector"
        Control(Of ListBox)("lstPointerEndCap").SelectedItem = "Band"
        ' The window is closed rather than disposed, so its closing handling saves the settings;
        ' Reload then reads the saved values before the next start.
        Window.Close()
        Settings.Reload()
        Start()
        Assert.Equal(5, Gauge.TickWidth)
        Assert.Equal(400.0F, Gauge.Range)
        Assert.True(Control(Of CheckBox)("chkShowInner").Checked)
        Assert.Equal(ArcGauge.GaugeSizeMode.Height, Gauge.SizeMode)
        Assert.Equal("Sector", Control(Of ListBox)("lstClipMode").SelectedItem)
        Assert.Equal(ArcGauge.PointerStyleType.Band, Gauge.PointerStyle)
        Assert.Equal("Band", Control(Of ListBox)("lstPointerEndCap").SelectedItem)
    End Sub

    <Fact>
    Public Sub StartKeepsValuesPastTheSliderEndsAndTheInnerReadout()
        For Each Box In {"chkAutoOffset", "chkTickScale", "chkAutoRedZone", "chkShowInner"}
            Control(Of CheckBox)(Box).Checked = True
        Next
        ' With all four automatic options on, value 1000 drives the sweep offset, the range offset
        ' and the red zone, which are recorded before closing.
        Slide(Control(Of TrackBar)("trackBarValue"), 1000)
        Dim Saved = {Gauge.SweepOffset, Gauge.RangeOffset, Gauge.RedZone}
        Window.Close()
        Settings.Reload()
        Start()
        ' The restarted gauge must hold exactly those values, while the three sliders are expected
        ' to read -200, 100 and 500.
        Assert.Equal(Saved, {Gauge.SweepOffset, Gauge.RangeOffset, Gauge.RedZone})
        Assert.Equal({-200, 100, 500}, {"TrackBarSweepOffset", "TrackBarRangeOffset", "TrackBarRedZone"}.Select(Function(n) Control(Of TrackBar)(n).Value))
        ' After a restart, the inner readout label must still sit inside the inner gauge.
        Assert.Same(Find(Of ArcGauge)(Window, "ArcGauge2"), Control(Of Label)("lblGauge2").Parent)
    End Sub
End Class
