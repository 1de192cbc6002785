' Lets a user drive an ArcGauge control from a form. On load, every editor on the form is filled
' from ArcGauge1's current properties, and after that each editor's change or click handler writes
' its value back to ArcGauge1. ArcGauge1's ValueChanged handler passes the value in hundreds to
' ArcGauge2, the inner gauge. It can also move the sweep offset, red zone and range offset to
' follow the value. ArcGauge2's own ValueChanged then rewrites a label placed on top of it. Track
' bars use Scroll to write to the gauge and ValueChanged to fill text boxes, so code that sets a
' slider does not write back.
Imports SELRETIX.ArcGauge
''' <summary>
''' Its own state is the PointerProportion field; all other state lives in ArcGauge1, ArcGauge2 and
''' the form's controls.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A spinner's Value assignment throws ArgumentOutOfRangeException if the saved gauge value
        ' lies outside the Minimum..Maximum set in the designer, for example -100..101 for the
        ' pointer spinners; only the spinners themselves set those values. These assignments also
        ' raise ValueChanged, which writes the same value back to the gauge.
        nudPointerStart.Value = ArcGauge1.PointerStart
        nudPointerEnd.Value = ArcGauge1.PointerEnd
        nudPointerWidth.Value = ArcGauge1.PointerWidth
        ' Each color button shows its color through FlatAppearance.BorderColor, and the color
        ' dialogs below update that same border when a new color is picked.
        cmdPointer.FlatAppearance.BorderColor = ArcGauge1.PointerColor

        nudcenterSize.Value = ArcGauge1.CenterSize

        nudSubTicks.Value = ArcGauge1.SubTicks
        nudSubTickSize.Value = ArcGauge1.SubTickSize
        ' TickMarks is written as a Single by nudTickAngle_ValueChanged but rounded here by CInt,
        ' which rounds halves to even, so 22.5 shows as 22.
        nudTickAngle.Value = CInt(ArcGauge1.TickMarks)
        nudTickStart.Value = ArcGauge1.TickStart
        nudTickEnd.Value = ArcGauge1.TickEnd
        nudTextTop.Value = ArcGauge1.TickTextTop
        nudTickWidth.Value = ArcGauge1.TickWidth
        cmdTicks.FlatAppearance.BorderColor = ArcGauge1.TickColor
        ' The spinner holds the base-10 exponent, so a TickScale of 100 shows as 2, and
        ' nudTickScale_ValueChanged turns it back with 10 ^ value. TickScale must be above zero,
        ' because Log10 of zero or a negative number gives -Infinity or NaN, and converting those
        ' to the spinner's Decimal throws OverflowException.
        nudTickScale.Value = Math.Log10(ArcGauge1.TickScale)

        ' Setting a TrackBar's Value raises ValueChanged but not Scroll, so this fills the
        ' read-only text box without writing back to the gauge. Fixed Pointer, Dynamic Ranging and
        ' Moving Red Zone can leave the gauge past a slider's end, so that slider stops at its end.
        TrackBarSweep.Value = ArcGauge1.Sweep
        ' Worked example: an offset of 400 on a slider running to 360 gives Max(400, Minimum) =
        ' 400, then Min(400, 360) = 360. The slider shows 360, and the gauge keeps 400 because no
        ' Scroll is raised.
        TrackBarSweepOffset.Value = Math.Min(Math.Max(ArcGauge1.SweepOffset, TrackBarSweepOffset.Minimum), TrackBarSweepOffset.Maximum)

        TrackBarRange.Value = ArcGauge1.Range
        TrackBarRangeOffset.Value = Math.Min(Math.Max(ArcGauge1.RangeOffset, TrackBarRangeOffset.Minimum), TrackBarRangeOffset.Maximum)

        TrackBarRedZone.Value = Math.Min(Math.Max(ArcGauge1.RedZone, TrackBarRedZone.Minimum), TrackBarRedZone.Maximum)
        chkRMarker.Checked = ArcGauge1.RedZoneMarker
        cmdRedzone.FlatAppearance.BorderColor = ArcGauge1.RedZoneColor

        ' Set before chkShowInner_CheckedChanged changes the slider's Maximum to 20000 or 500
        ' further down, so the saved value has to fit the Maximum the designer gave the slider.
        trackBarValue.Value = ArcGauge1.Value

        txtControlText.Text = ArcGauge1.Text
        cmdForecolor.FlatAppearance.BorderColor = ArcGauge1.ForeColor
        cmdBackColor.FlatAppearance.BorderColor = ArcGauge1.BackColor

        chkTextValue.Checked = ArcGauge1.TextValue

        ' GaugeOffset is a Size whose Width and Height are edited by two separate spinners, and
        ' each spinner's handler rebuilds the Size around the other component.
        nudXoffs.Value = ArcGauge1.GaugeOffset.Width
        nudYoffs.Value = ArcGauge1.GaugeOffset.Height

        nudBorderWidth.Value = ArcGauge1.BorderWidth
        cmdBorderColor.FlatAppearance.BorderColor = ArcGauge1.BorderColor

        nudClipBorder.Value = ArcGauge1.ClipBorder

        ' The designer adds lblGauge2 to the form after the bound check box has moved it onto ArcGauge2.
        chkShowInner_CheckedChanged(chkShowInner, EventArgs.Empty)
        ' Both gauges are redrawn after the inner-gauge label has been reparented and placed, so
        ' they paint with the loaded settings.
        ArcGauge1.Refresh()
        ArcGauge2.Refresh()

        ' Position matters in this list. Entries 0 to 8 spell System.Drawing.Drawing2D.LineCap
        ' member names. Entries 9 to 12 are the custom caps built in
        ' LstPointerEndCap_SelectedIndexChanged, and entries from 13 must spell PointerStyleType
        ' member names. That handler branches on indexes 9, 10, 11, 12 and above 12, so inserting
        ' an entry shifts every branch.
        lstPointerEndCap.Items.Add("Flat")
        lstPointerEndCap.Items.Add("Square")
        lstPointerEndCap.Items.Add("Round")
        lstPointerEndCap.Items.Add("Triangle")
        lstPointerEndCap.Items.Add("NoAnchor")
        lstPointerEndCap.Items.Add("SquareAnchor")
        lstPointerEndCap.Items.Add("RoundAnchor")
        lstPointerEndCap.Items.Add("DiamondAnchor")
        lstPointerEndCap.Items.Add("ArrowAnchor")
        lstPointerEndCap.Items.Add("Custom Filled")
        lstPointerEndCap.Items.Add("Custom Outline")
        lstPointerEndCap.Items.Add("Custom Arrow")
        lstPointerEndCap.Items.Add("Custom Balanced")
        lstPointerEndCap.Items.Add("Bitmap")
        lstPointerEndCap.Items.Add("Band")
        lstPointerEndCap.Items.Add("Flag")
        lstPointerEndCap.Items.Add("ShadedLinear")
        lstPointerEndCap.Items.Add("ShadedRadial")
        ' Taken first: selecting a cap entry below sets the gauge's PointerStyle back to Line.
        Dim SavedStyle As ArcGauge.ArcGauge.PointerStyleType = ArcGauge1.PointerStyle
        ' A saved cap of LineCap.Custom matches no entry here, because "Custom" differs from texts
        ' like "Custom Filled", so the selection stays at -1 and the default below applies.
        For i As Integer = 0 To lstPointerEndCap.Items.Count - 1
            ' Matching is by text. Setting SelectedIndex raises SelectedIndexChanged, which writes
            ' the cap back to the gauge and sets its PointerStyle to Line.
            If lstPointerEndCap.Items.Item(i) = ArcGauge1.PointerEndCap.ToString Then lstPointerEndCap.SelectedIndex = i
        Next
        ' Index 9 is "Custom Filled", so a cap with no matching entry gets the filled custom cap
        ' rebuilt and assigned to the gauge through the selection handler.
        If lstPointerEndCap.SelectedIndex = -1 Then lstPointerEndCap.SelectedIndex = 9
        ' Any other style is restored by selecting the entry from 13 onward that spells it.
        If SavedStyle <> ArcGauge.ArcGauge.PointerStyleType.Line Then lstPointerEndCap.SelectedItem = SavedStyle.ToString
        Dim x As ArcGauge.ArcGauge.GaugeSizeMode
        ' The list is built from the enum itself, so its text and order follow GaugeSizeMode, and
        ' the match below compares ToString text.
        For Each x In [Enum].GetValues(GetType(ArcGauge.ArcGauge.GaugeSizeMode))
            lstSizeMode.Items.Add(x.ToString)
        Next
        For i As Integer = 0 To lstSizeMode.Items.Count - 1
            If lstSizeMode.Items.Item(i) = ArcGauge1.SizeMode.ToString Then lstSizeMode.SelectedIndex = i
        Next
        ' With no match, the first GaugeSizeMode member is selected, and the selection handler
        ' writes it to the gauge.
        If lstSizeMode.SelectedIndex = -1 Then lstSizeMode.SelectedIndex = 0

        Dim y As ArcGauge.ArcGauge.GaugeClipMode
        For Each y In [Enum].GetValues(GetType(ArcGauge.ArcGauge.GaugeClipMode))
            lstClipMode.Items.Add(y.ToString)
        Next
        For i As Integer = 0 To lstClipMode.Items.Count - 1
            If lstClipMode.Items.Item(i) = ArcGauge1.ClipMode.ToString Then lstClipMode.SelectedIndex = i
        Next
        ' As with the size mode, no match falls back to the first GaugeClipMode member, and that
        ' choice is written to the gauge.
        If lstClipMode.SelectedIndex = -1 Then lstClipMode.SelectedIndex = 0
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The designer binds the gauge properties and the check states to My.Settings with
        ' OnPropertyChanged, but Mono's bindings do not push a changed property, so each binding
        ' writes its control's value into the settings before Save writes them out.
        For Each BoundControl As Control In Me.Controls
            For Each SettingBinding As Binding In BoundControl.DataBindings
                SettingBinding.WriteValue()
            Next
        Next
        My.Settings.Save()   'remember entered data
    End Sub

#Region "Arc Gauges"

    Private Sub ArcGauge1_RedZoneLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArcGauge1.RedZoneLeave
        chkRMarker.BackColor = SystemColors.Control
    End Sub
    ''' <summary>
    ''' The marker check box takes RedZoneColor between RedZoneEnter and RedZoneLeave. The color is
    ''' read at enter time, so a color changed while the value is inside the zone shows at the next
    ''' enter.
    ''' </summary>
    Private Sub ArcGauge1_RedZoneEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArcGauge1.RedZoneEnter
        chkRMarker.BackColor = ArcGauge1.RedZoneColor
    End Sub

    ''' <summary>
    ''' Apart from feeding the inner gauge, the automatic offset keeps the current value at a fixed
    ''' place on the arc while the scale turns under it. With Sweep 270 and Range 500, a Value of 0
    ''' gives 135 - 0 = 135, a Value of 250 gives 135 - 135 = 0, and a Value of 500 gives -135.
    ''' Range must not be zero for either this offset or the whole-range step below.
    ''' </summary>
    Private Sub ArcGauge1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArcGauge1.ValueChanged
        ' \ is integer division, so the inner gauge moves in whole hundreds: 1250 gives 12, and
        ' ArcGauge2_ValueChanged shows that as "1,200 m".
        ArcGauge2.Value = CSng(sender.Value \ 100)  'to show inside secondarly gauge
        'optional automatic offset
        If chkAutoOffset.Checked Then ArcGauge1.SweepOffset = ArcGauge1.Sweep / 2 - ArcGauge1.Value / ArcGauge1.Range * ArcGauge1.Sweep
        'optional (automatic) red zone
        If chkAutoRedZone.Checked Then ArcGauge1.RedZone = ArcGauge1.Value
        'optional scale range sync (arbritary)
        If chkTickScale.CheckState = CheckState.Checked Then
            ' CLng rounds each operand, and \ then truncates toward zero. Value 1250 with Range
            ' 500 gives 2, while Value -100 gives 0. A Range of 0 would throw
            ' DivideByZeroException, which TrackBarRange_Scroll avoids by never writing 0.
            Dim WholeRanges As Single = CLng(ArcGauge1.Value) \ CLng(ArcGauge1.Range)
            ' This pages the scale in whole ranges: 2 × 500 gives a RangeOffset of 1000, so values
            ' 1000 to 1499 share one page.
            ArcGauge1.RangeOffset = WholeRanges * ArcGauge1.Range
        End If

    End Sub

    Private Sub ArcGauge1_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles ArcGauge1.PropertyChanged
        ' CallByName reads the property named in the event by late binding, so e.PropertyName must
        ' name a readable public property of ArcGauge1, or CallByName throws
        ' MissingMemberException.
        txtPropGet.Text = CallByName(ArcGauge1, e.PropertyName, CallType.Get).ToString
    End Sub

#End Region

#Region "CheckBox Click"

    ''' <summary>
    ''' Raised both by user clicks and by the assignment in Form1_Load, which writes the loaded
    ''' value straight back.
    ''' </summary>
    Private Sub chkRMarker_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRMarker.CheckedChanged
        ArcGauge1.RedZoneMarker = chkRMarker.Checked
    End Sub

    Private Sub chkTextValue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTextValue.CheckedChanged
        ArcGauge1.TextValue = chkTextValue.Checked
    End Sub

#End Region

#Region "Text and color handling"

    Private Sub txtControlText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtControlText.TextChanged
        ' Each keystroke writes the whole text and redraws the gauge at once.
        ArcGauge1.Text = txtControlText.Text
        ArcGauge1.Refresh()
    End Sub

    ''' <summary>
    ''' The color handlers all work the same way: the dialog opens on the current color, any result
    ''' other than Cancel applies the pick, and the button border mirrors it.
    ''' </summary>
    Private Sub cmdForecolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdForecolor.Click
        Dim ForeCol As New ColorDialog()
        ForeCol.Color = ArcGauge1.ForeColor
        If ForeCol.ShowDialog <> DialogResult.Cancel Then
            ArcGauge1.ForeColor = ForeCol.Color
            cmdForecolor.FlatAppearance.BorderColor = ForeCol.Color
        End If
    End Sub

    Private Sub cmdBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackColor.Click
        Dim BackCol As New ColorDialog()
        BackCol.Color = ArcGauge1.BackColor
        If BackCol.ShowDialog <> DialogResult.Cancel Then
            ArcGauge1.BackColor = BackCol.Color
            cmdBackColor.FlatAppearance.BorderColor = BackCol.Color
        End If
    End Sub

    Private Sub cmdBorderColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBorderColor.Click
        Dim BordCol As New ColorDialog()
        BordCol.Color = ArcGauge1.BorderColor
        If BordCol.ShowDialog <> DialogResult.Cancel Then
            ArcGauge1.BorderColor = BordCol.Color
            cmdBorderColor.FlatAppearance.BorderColor = BordCol.Color
        End If
    End Sub

    Private Sub cmdRedzone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRedzone.Click
        Dim cRedcol As New ColorDialog()
        cRedcol.Color = ArcGauge1.RedZoneColor
        If cRedcol.ShowDialog <> DialogResult.Cancel Then
            ArcGauge1.RedZoneColor = cRedcol.Color
            cmdRedzone.FlatAppearance.BorderColor = cRedcol.Color
        End If
    End Sub

    Private Sub cmdPointer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPointer.Click
        Dim CPtrColor As New ColorDialog()
        CPtrColor.Color = ArcGauge1.PointerColor
        If CPtrColor.ShowDialog <> DialogResult.Cancel Then
            ' The gauge gets alpha 128 while the button border keeps the opaque pick, so (255,
            ' 200, 0, 0) becomes (128, 200, 0, 0) on the pointer.
            If chkTransparent.Checked Then   'change fill if transparent
                Dim TranCol As Color = CPtrColor.Color
                TranCol = Color.FromArgb(128, TranCol.R, TranCol.G, TranCol.B)
                ArcGauge1.PointerColor = TranCol
            Else
                ArcGauge1.PointerColor = CPtrColor.Color
            End If
            cmdPointer.FlatAppearance.BorderColor = CPtrColor.Color
        End If
    End Sub

    Private Sub cmdTicks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTicks.Click
        Dim cTickColor As New ColorDialog()
        cTickColor.Color = ArcGauge1.TickColor

        If cTickColor.ShowDialog <> DialogResult.Cancel Then
            ArcGauge1.TickColor = cTickColor.Color
            cmdTicks.FlatAppearance.BorderColor = cTickColor.Color
        End If
    End Sub

#End Region

#Region "Listbox"

    ''' <summary>
    ''' Each custom cap first sets PointerStyle back to Line. Cap path coordinates are in multiples
    ''' of the pointer width times WidthScale.
    ''' </summary>
    Private Sub LstPointerEndCap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPointerEndCap.SelectedIndexChanged
        ' Each branch builds a single GraphicsPath and CustomLineCap pair from these variables.
        ' Within a cap, the y-axis runs along the pointer beyond its end and the x-axis runs
        ' across it.
        Dim CstmCapFill As System.Drawing.Drawing2D.CustomLineCap
        Dim CstmFill As System.Drawing.Drawing2D.GraphicsPath
        Dim CstmCapOutline As System.Drawing.Drawing2D.CustomLineCap
        Dim CstmOutline As System.Drawing.Drawing2D.GraphicsPath
        Dim CstmCapArrow As System.Drawing.Drawing2D.CustomLineCap
        Dim CstmArrow As System.Drawing.Drawing2D.GraphicsPath
        Dim CstmCapBalloon As System.Drawing.Drawing2D.CustomLineCap
        Dim CstmBalloon As System.Drawing.Drawing2D.GraphicsPath
        'custom PointerEndCap
        If lstPointerEndCap.SelectedIndex = 9 Then
            ArcGauge1.PointerStyle = ArcGauge.ArcGauge.PointerStyleType.Line
            CstmFill = New System.Drawing.Drawing2D.GraphicsPath()
            'Fill
            CstmFill.AddLine(New Point(0, 0), New Point(0, 5))
            CstmFill.AddLine(New Point(0, 5), New Point(2, -1))
            CstmFill.AddLine(New Point(2, -1), New Point(0, -1))
            CstmCapFill = New System.Drawing.Drawing2D.CustomLineCap(CstmFill, Nothing)
            ' Pointer cap extends beyond the end of the pointer line.
            CstmCapFill.BaseInset = 1
            ' Doubles the cap relative to the pen width, on top of the pointer width itself.
            CstmCapFill.WidthScale = 2
            ArcGauge1.CustomPointer = CstmCapFill
            ArcGauge1.PointerEndCap = Drawing2D.LineCap.Custom
            CstmCapFill.Dispose()

        ElseIf lstPointerEndCap.SelectedIndex = 10 Then
            'Outline
            ArcGauge1.PointerStyle = ArcGauge.ArcGauge.PointerStyleType.Line
            CstmOutline = New System.Drawing.Drawing2D.GraphicsPath()
            ' These four lines trace a closed rectangle, x -3 to 3 and y 0 to 5. It is passed as
            ' the stroke path, the second constructor argument, so it is drawn as an outline
            ' instead of filled. WidthScale stays at its default of 1, so a pointer width of 4
            ' gives a box 24 across and 20 along.
            CstmOutline.AddLine(New Point(3, 5), New Point(3, 0))
            CstmOutline.AddLine(New Point(3, 0), New Point(-3, 0))
            CstmOutline.AddLine(New Point(-3, 0), New Point(-3, 5))
            CstmOutline.AddLine(New Point(-3, 5), New Point(3, 5))

            CstmCapOutline = New System.Drawing.Drawing2D.CustomLineCap(Nothing, CstmOutline)
            ' Round stroke caps and joins soften the outline's four corners.
            CstmCapOutline.SetStrokeCaps(Drawing2D.LineCap.Round, Drawing2D.LineCap.Round)
            CstmCapOutline.StrokeJoin = Drawing2D.LineJoin.Round
            ' Pointer cap extends beyond the end of the pointer line.
            ArcGauge1.CustomPointer = CstmCapOutline
            ArcGauge1.PointerEndCap = Drawing2D.LineCap.Custom
            CstmCapOutline.Dispose()

        ElseIf lstPointerEndCap.SelectedIndex = 11 Then
            'Arrow
            ArcGauge1.PointerStyle = ArcGauge.ArcGauge.PointerStyleType.Line
            CstmArrow = New System.Drawing.Drawing2D.GraphicsPath()
            ' The six lines form a closed needle. Its tip is at (0, 60), it has barbs at x ±5 near
            ' y 3, and it is notched back to (0, 50) between thin shoulders at x ±2.
            CstmArrow.AddLine(New Point(0, 60), New Point(5, 3))
            CstmArrow.AddLine(New Point(5, 3), New Point(2, 6))
            CstmArrow.AddLine(New Point(2, 6), New Point(0, 50))
            CstmArrow.AddLine(New Point(0, 50), New Point(-2, 6))
            CstmArrow.AddLine(New Point(-2, 6), New Point(-5, 3))
            CstmArrow.AddLine(New Point(-5, 3), New Point(0, 60))
            ' Adds a second figure: a circle 12 units across, centred on the pointer's end point,
            ' which forms a hub.
            CstmArrow.AddEllipse(-6, -6, 12, 12)
            CstmArrow.CloseFigure()
            CstmCapArrow = New System.Drawing.Drawing2D.CustomLineCap(CstmArrow, Nothing)
            ' Pointer cap extends beyond the end of the pointer line.
            CstmCapArrow.BaseInset = 1
            ' Halves the cap, so with a pointer width of 4 the needle tip sits 60 × 4 × 0.5 = 120
            ' units out.
            CstmCapArrow.WidthScale = 0.5
            ArcGauge1.CustomPointer = CstmCapArrow
            ArcGauge1.PointerEndCap = Drawing2D.LineCap.Custom
            CstmCapArrow.Dispose()

        ElseIf lstPointerEndCap.SelectedIndex = 12 Then
            'Balloon Filled
            ArcGauge1.PointerStyle = ArcGauge.ArcGauge.PointerStyleType.Line
            CstmBalloon = New Drawing2D.GraphicsPath()
            ' The four lines trace a diamond from (0, -4), just behind the line end, to (0, 50),
            ' widest at x ±6 where y is 6.
            CstmBalloon.AddLine(New Point(0, -4), New Point(6, 6))
            CstmBalloon.AddLine(New Point(6, 6), New Point(0, 50))
            CstmBalloon.AddLine(New Point(0, 50), New Point(-6, 6))
            CstmBalloon.AddLine(New Point(-6, 6), New Point(0, -4))
            CstmCapBalloon = New System.Drawing.Drawing2D.CustomLineCap(CstmBalloon, Nothing)
            ' Pointer cap extends beyond the end of the pointer line.
            CstmCapBalloon.BaseInset = 0
            ' Ties the cap to the gauge's size: DisplaySize 350 gives 1 and 700 gives 2. It is
            ' computed only when this entry is selected, so later size changes need the entry
            ' selected again.
            CstmCapBalloon.WidthScale = ArcGauge1.DisplaySize / 350
            ArcGauge1.CustomPointer = CstmCapBalloon
            ArcGauge1.PointerEndCap = Drawing2D.LineCap.Custom
            CstmCapBalloon.Dispose()
        ElseIf lstPointerEndCap.SelectedIndex > 12 Then 'Pointer style
            For Each ptrStyle As ArcGauge.ArcGauge.PointerStyleType In [Enum].GetValues(GetType(ArcGauge.ArcGauge.PointerStyleType))
                If ptrStyle.ToString = lstPointerEndCap.Items(lstPointerEndCap.SelectedIndex) Then ArcGauge1.PointerStyle = ptrStyle
            Next
        Else
            'reset back to default PointerStyleType
            ArcGauge1.PointerStyle = ArcGauge.ArcGauge.PointerStyleType.Line
            ' SelectedIndex is -1 when the selection is cleared, and then only the pointer style
            ' is reset.
            If lstPointerEndCap.SelectedIndex >= 0 Then
                ' Entries 0 to 8 each spell one LineCap member, so exactly one member matches the
                ' selected text.
                For Each EndCap As Drawing2D.LineCap In [Enum].GetValues(GetType(Drawing2D.LineCap))
                    If EndCap.ToString = lstPointerEndCap.Items(lstPointerEndCap.SelectedIndex) Then ArcGauge1.PointerEndCap = EndCap
                Next
            End If
        End If
    End Sub

    Private PointerProportion As Double
    Private Sub GetPointerProportion(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Worked example: DisplaySize 300 with PointerProportion 50 gives a width of 6. The
        ' non-zero test keeps the division finite, and VB's And evaluates both sides.
        If ArcGauge1.PointerEndCap = Drawing2D.LineCap.Custom And PointerProportion <> 0 Then
            ArcGauge1.PointerWidth = CInt(ArcGauge1.DisplaySize / PointerProportion)
        End If

    End Sub

#End Region

#Region "Angles And Size"

    Private Sub nudcenterSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudcenterSize.ValueChanged
        ' Convert.ToInt32 rounds a Decimal to the nearest whole number with halves to even, so 2.5
        ' gives 2, and every spinner handler below converts the same way.
        ArcGauge1.CenterSize = Convert.ToInt32(nudcenterSize.Value)
    End Sub


    Private Sub TrackBarSweep_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarSweep.Scroll
        ' Scroll fires only for moves made by the user, so this is the single path from this
        ' slider to the gauge. The ValueChanged handler just below also runs for code changes, but
        ' it only updates the text box.
        ArcGauge1.Sweep = TrackBarSweep.Value
    End Sub

    Private Sub trackBarSweep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarSweep.ValueChanged
        txtSweep.Text = TrackBarSweep.Value.ToString()
    End Sub

    Private Sub TrackBarSweepOffset_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBarSweepOffset.Scroll
        ArcGauge1.SweepOffset = TrackBarSweepOffset.Value
    End Sub
    Private Sub trackBarSweepOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarSweepOffset.ValueChanged
        txtSweepOffset.Text = TrackBarSweepOffset.Value.ToString()
    End Sub

    Private Sub nudPointerEnd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPointerEnd.ValueChanged
        ArcGauge1.PointerEnd = Convert.ToInt32(nudPointerEnd.Value)
    End Sub

    Private Sub nudPointerStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPointerStart.ValueChanged
        ArcGauge1.PointerStart = Convert.ToInt32(nudPointerStart.Value)
    End Sub

    Private Sub nudPointerWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPointerWidth.ValueChanged
        ArcGauge1.PointerWidth = Convert.ToInt32(nudPointerWidth.Value)
    End Sub

    Private Sub TrackBarRange_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarRange.Scroll
        ' Zero is skipped because Range is a divisor in ArcGauge1_ValueChanged and
        ' ChkSweepMode_CheckedChanged. In that case the text box still shows 0 while the gauge
        ' keeps its previous range.
        If TrackBarRange.Value <> 0 Then
            ArcGauge1.Range = TrackBarRange.Value
        End If
    End Sub

    Private Sub trackBarRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarRange.ValueChanged
        txtRange.Text = TrackBarRange.Value.ToString()
    End Sub

    Private Sub TrackBarRangeOffset_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarRangeOffset.Scroll
        ArcGauge1.RangeOffset = TrackBarRangeOffset.Value
    End Sub
    Private Sub trackBarRangeOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarRangeOffset.ValueChanged
        txtRangeOffset.Text = TrackBarRangeOffset.Value.ToString()
    End Sub

    ' These methods are for a trackBarRedZone track bar.
    Private Sub TrackBarRedZone_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarRedZone.Scroll
        ArcGauge1.RedZone = TrackBarRedZone.Value
        txtRedZone.Text = TrackBarRedZone.Value.ToString()
    End Sub

    Private Sub trackBarRedZone_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarRedZone.ValueChanged
        txtRedZone.Text = TrackBarRedZone.Value.ToString()
    End Sub

    Private Sub nudTickScale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTickScale.ValueChanged
        'logarithmic display of value
        ArcGauge1.TickScale = CSng(10 ^ Convert.ToDouble(nudTickScale.Value))
    End Sub

    Private Sub nudSubTicks_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSubTicks.ValueChanged
        ArcGauge1.SubTicks = Convert.ToInt32(nudSubTicks.Value)
    End Sub

    Private Sub nudSubTickSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSubTickSize.ValueChanged
        ArcGauge1.SubTickSize = Convert.ToInt32(nudSubTickSize.Value)
    End Sub

    Private Sub nudTickStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTickStart.ValueChanged
        ArcGauge1.TickStart = Convert.ToInt32(nudTickStart.Value)
    End Sub

    Private Sub nudTickEnd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTickEnd.ValueChanged
        ArcGauge1.TickEnd = Convert.ToInt32(nudTickEnd.Value)
    End Sub


    Private Sub nudTickAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTickAngle.ValueChanged
        ' Here any decimals from the spinner reach the gauge unchanged, unlike the CInt rounding
        ' applied in Form1_Load.
        ArcGauge1.TickMarks = Convert.ToSingle(nudTickAngle.Value)
    End Sub

    Private Sub nudTextTop_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTextTop.ValueChanged
        ArcGauge1.TickTextTop = Convert.ToInt32(nudTextTop.Value)
    End Sub

    Private Sub nudTickWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTickWidth.ValueChanged
        ArcGauge1.TickWidth = Convert.ToInt32(nudTickWidth.Value)
    End Sub

#End Region

#Region "TrackBar Value"

    Private Sub TrackBarValue_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackBarValue.Scroll
        ' In sweep mode, the slider only sets a target, and Timer1_Tick moves the gauge toward it
        ' one step at a time. Otherwise the gauge jumps straight to the slider value.
        If ChkSweepMode.Checked Then
            Timer1.Enabled = True
        Else
            ArcGauge1.Value = trackBarValue.Value
        End If
    End Sub
    Private Sub trackBarValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackBarValue.ValueChanged
        ' During a sweep, this text box shows the target rather than the gauge's current value.
        TxtValue.Text = trackBarValue.Value.ToString()
    End Sub

#End Region

#Region "Auto Offset"
    Private Sub chkAutoOffset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoOffset.CheckedChanged
        ' Checking the box only redraws the gauge. The automatic offset is computed in
        ' ArcGauge1_ValueChanged, so it takes effect from the next value change, and the same
        ' holds for the automatic red zone below.
        ArcGauge1.Refresh()
    End Sub
    Private Sub chkAutoRedZone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoRedZone.CheckedChanged
        ArcGauge1.Refresh()
    End Sub
#End Region

#Region "Font dialogs"
    Private Sub cmdTickFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTickFont.Click
        ' FontDialog1 is shared between the tick font and the control font, and each handler
        ' presets it to the font it edits before showing it.
        FontDialog1.Font = ArcGauge1.TickTextFont
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            ArcGauge1.TickTextFont = FontDialog1.Font
        End If
    End Sub
    Private Sub cmdFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFont.Click
        FontDialog1.Font = ArcGauge1.Font
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            ArcGauge1.Font = FontDialog1.Font
            ArcGauge1.Refresh()
        End If
    End Sub
#End Region

#Region "Transparent"
    Private Sub chkTransparent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTransparent.CheckedChanged
        Dim TranCol As Color = ArcGauge1.PointerColor
        If chkTransparent.Checked Then
            ' Only the alpha channel changes, so (255, 0, 128, 0) becomes (128, 0, 128, 0) and
            ' unchecking restores 255. A pointer color saved with any other alpha comes back at
            ' 255 after two toggles.
            TranCol = Color.FromArgb(128, TranCol.R, TranCol.G, TranCol.B)
            ArcGauge1.PointerColor = TranCol
        Else
            TranCol = Color.FromArgb(255, TranCol.R, TranCol.G, TranCol.B)
            ArcGauge1.PointerColor = TranCol
        End If
    End Sub
#End Region

#Region "Show Inner Gauge"
    Private Sub chkShowInner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowInner.CheckedChanged
        If chkShowInner.Checked Then
            ' The wider range suits the inner gauge, which receives the value divided by 100, so a
            ' slider at 20000 puts ArcGauge2 at 200.
            trackBarValue.Maximum = 20000
            ArcGauge2.Visible = True
            ArcGauge2.BringToFront()
            lblGauge2.Parent = ArcGauge2
            ' Centres the label across ArcGauge2 at one-third of its height. With a client area of
            ' 200 by 150 and a label 60 wide, the label lands at (70, 50).
            lblGauge2.Location = New Point(ArcGauge2.ClientSize.Width / 2 - lblGauge2.Size.Width / 2, ArcGauge2.ClientSize.Height / 3)
            lblGauge2.BackColor = Color.Transparent
            lblGauge2.Visible = True
            ' The inner gauge's own text is cleared and TextValue is turned off, so the label is
            ' its only text.
            ArcGauge2.Text = ""
            ArcGauge2.TextValue = False
        Else
            ' Lowering Maximum to 500 pulls a larger slider value down to 500, which raises
            ' ValueChanged but not Scroll, so ArcGauge1 keeps its larger value.
            trackBarValue.Maximum = 500
            ArcGauge2.Visible = False
            lblGauge2.Visible = False
        End If
    End Sub

    Private Sub ArcGauge2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArcGauge2.ValueChanged
        ' The 000 forces at least three digits: 12 gives "1,200 m", 5 gives "500 m" and 0 gives
        ' "000 m".
        lblGauge2.Text = Format(ArcGauge2.Value * 100, "##,000 m")
    End Sub
#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Math.Sign gives -1, 0 or +1, so the gauge moves one unit per tick. From 10 toward a
        ' slider at 13 it passes 11 and 12, and the timer stops on reaching 13.
        ArcGauge1.Value += Math.Sign(trackBarValue.Value - ArcGauge1.Value)
        If ArcGauge1.Value = trackBarValue.Value Then Timer1.Enabled = False
    End Sub

    Private Sub ChkSweepMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSweepMode.CheckedChanged
        'Set sweep mode to take 5 seconds to sweep across gauge
        Dim NoOfTimeSlices As Single = ArcGauge1.Range / 5
        ' A step of 1 per tick means crossing Range units takes Range × 5000 / Range = 5000 ms.
        ' Range 500 gives a 10 ms interval, and Range 300 gives 16.67, rounded to 17. The interval
        ' is computed only when this box is toggled, and it must round to at least 1, which holds
        ' for a Range below 10000.
        Timer1.Interval = CInt(1000 / NoOfTimeSlices)
    End Sub

    Private Sub cmdBitmap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBitmap.Click
        Dim BmpFile As New OpenFileDialog()
        If BmpFile.ShowDialog <> DialogResult.Cancel Then
            Try
                ' The Bitmap constructor throws for a missing or unreadable image, and the bare
                ' Catch turns any such exception into a message box.
                Dim PtrBmp As New Bitmap(BmpFile.FileName)
                ArcGauge1.PointerBitmap = PtrBmp
            Catch
                MsgBox("Error loading custom bitmap image. Please check that the selected filename contains a valid image.")
            End Try
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Control Background Image
        Dim BmpFile As New OpenFileDialog()
        If BmpFile.ShowDialog <> DialogResult.Cancel Then
            Try
                Dim FrmBmp As New Bitmap(BmpFile.FileName)
                ArcGauge1.BackgroundImage = FrmBmp
                ArcGauge1.BackgroundImageLayout = ImageLayout.Stretch
            Catch
                MsgBox("Error loading custom bitmap image. Please check that the selected filename contains a valid image.")
            End Try
        Else
            ' Cancelling the dialog removes the background image instead of keeping the current
            ' one.
            ArcGauge1.BackgroundImage = Nothing
        End If
    End Sub

#Region "horizontal or vertical offset"
    Private Sub nudXoffs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudXoffs.ValueChanged
        ' Size is a structure returned by value, so assigning GaugeOffset.Width directly would not
        ' compile. The whole Size is rebuilt around the unchanged Height, and the Y handler below
        ' does the same around Width.
        ArcGauge1.GaugeOffset = New Size(Convert.ToInt32(nudXoffs.Value), ArcGauge1.GaugeOffset.Height)
        Me.Refresh()
    End Sub

    Private Sub nudYoffs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudYoffs.ValueChanged
        ArcGauge1.GaugeOffset = New Size(ArcGauge1.GaugeOffset.Width, Convert.ToInt32(nudYoffs.Value))
        Me.Refresh()
    End Sub
#End Region

    Private Sub lstSizeMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSizeMode.SelectedIndexChanged
        ' -1 means the selection was cleared, and the gauge's size mode is then left alone.
        ' Otherwise the selected text is matched against the member names. The clip mode handler
        ' below follows the same rules.
        If lstSizeMode.SelectedIndex >= 0 Then
            For Each SizeMode As ArcGauge.ArcGauge.GaugeSizeMode In [Enum].GetValues(GetType(ArcGauge.ArcGauge.GaugeSizeMode))
                If SizeMode.ToString = lstSizeMode.Items(lstSizeMode.SelectedIndex) Then ArcGauge1.SizeMode = SizeMode
            Next
        End If
    End Sub

    Private Sub lstClipMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstClipMode.SelectedIndexChanged
        If lstClipMode.SelectedIndex >= 0 Then
            For Each ClipMode As ArcGauge.ArcGauge.GaugeClipMode In [Enum].GetValues(GetType(ArcGauge.ArcGauge.GaugeClipMode))
                If ClipMode.ToString = lstClipMode.Items(lstClipMode.SelectedIndex) Then ArcGauge1.ClipMode = ClipMode
            Next
        End If
    End Sub

    Private Sub nudClipBorder_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudClipBorder.ValueChanged
        ArcGauge1.ClipBorder = Convert.ToInt32(nudClipBorder.Value)
    End Sub

    Private Sub nudBorderWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudBorderWidth.ValueChanged
        ArcGauge1.BorderWidth = Convert.ToInt32(nudBorderWidth.Value)
    End Sub
End Class
